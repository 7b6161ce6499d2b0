Imports System.IO

''' <summary>
''' Variabili globali del programma, impostazioni (Cota2023.ini), aiuto in linea e accesso QRZ.
''' </summary>
Module OM_Gen_Lang

    '----------------------Impostazioni lette da Cota2023.ini
    Public X_Lang_Value As Integer = 0          '0 Ita, 1000 Eng, 2000 Fra, 3000 Esp, 4000 Ted
    Public X_Imp_Data(10) As String             '10: indirizzo XML di QRZ
    Public X_Qrz_User As String = ""
    Public X_Qrz_Pwd As String = ""
    Public X_Per_Logs As String = ""            'Cartella dei file Cabrillo
    Public X_Help_File As String = ""
    Public X_Per_Back As String = ""            'Cartella dei backup
    Public X_Pref_Us(9) As String               '2 Rst Fonia, 3 Rst altri modi, 4 Banda, 5 Modo, 8 Tasto Qso, 9 Commento
    Public X_Color As Boolean
    Public X_Sugg_Call As Boolean
    Public X_Min_Point(1) As Integer            '0 Italia e Sardegna, 1 altri paesi
    Public X_Spec_Day As Boolean
    Public X_Spec_Day_Cod As Integer
    Public X_Title As String = ""

    '----------------------Orologio UTC (Frm_Main)
    Public X_Data_Utc As String                 'dd/MM/yyyy
    Public X_Time_Utc As String                 'HH:mm:ss
    Public X_Ora, X_Minut, X_Second, X_Day_Num, X_Year As Integer
    Public X_Time_Code As Integer               'Secondi dalla mezzanotte UTC

    '----------------------Registrazione e log in uso
    Public X_Reg_User As String = ""
    Public X_Reg_Ope As String = ""
    Public X_Call_Use, X_Call_Resp, X_Ope_Use, X_Ope_Resp, X_Gen_Use, X_Gen_Resp As String
    Public X_Log_Tipe, X_Log_Num_Use, X_Year_Use, X_Prog_Use, X_Score_Log, X_Pun_Cod_Use As Integer
    Public X_Log_Cart_Use As Boolean
    Public X_Cod_Use, X_Cod_U_Desc, X_Log_Name_Use, X_Country_Use, X_Ema_Use, X_Ema_Resp_Use As String
    Public X_Code_Prog_Use As String = ""
    Public X_Prog_Send As String = ""
    Public X_File_Cab As String = ""
    Public X_Agg_Num As String = ""

    '----------------------Lavoro
    Public X_Sql(21) As String
    Public X_Error As Boolean
    Public X_Err_Num As Integer
    Public X_Backup As Boolean
    Public X_Tim_Aut As Boolean = True          'Ora automatica
    Public X_Agg_Pos_X, X_Agg_Pos_Y As Integer
    Public X_Point_Att(5) As String
    Public X_Point_Hunt(5) As String
    Public X_Stroke As Boolean
    Public X_Stroke_Num As Integer
    Public X_Call_R(2) As String
    Public X_Rice_Call As String = ""
    Public X_Regis_Call As Boolean

    '----------------------QRZ
    Public QRZ_Data As DataSet
    Public X_QH_Str(20) As String
    Public X_Web_Client As System.Net.WebClient
    Public X_Strm As Stream
    Public X_Q_Url As String = ""
    Public X_Qrz_Key As String = ""
    Public X_Qrz_Sc As Integer
    Public X_Qrz_is_Online As Boolean
    Public X_Err_Qrz As Boolean
    Public X_Err_St_Qrz As String = ""
    Public Xml_Sess_Q As String = ""
    Public Xml_Error_Q As String = ""
    Public Xml_Mess_Q As String = ""

    ''' <summary>
    ''' La cartella dei dati: il valore "DataDirectory" del dominio, altrimenti quella del programma.
    ''' </summary>
    Public Function Cartella_Dati() As String
        Return If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
    End Function

    ''' <summary>
    ''' Legge Cota2023.ini, una riga "chiave=valore" per impostazione, nell'ordine di Scrive_Dat_Ini.
    ''' Le cartelle relative sono prese dalla cartella dei dati.
    ''' </summary>
    Public Sub Legge_Dat_Ini()
        Dim X_V() As String = File.ReadAllLines(Path.Combine(Cartella_Dati, "Cota2023.ini")).Select(Function(l) Mid(l, InStr(l, "=") + 1)).ToArray()
        X_Lang_Value = CInt(X_V(0))
        X_Imp_Data(10) = X_V(1)
        X_Qrz_User = X_V(2)
        X_Qrz_Pwd = X_V(3)
        X_Per_Logs = Path.Combine(Cartella_Dati, X_V(4))
        X_Help_File = Path.Combine(Cartella_Dati, X_V(5))
        X_Per_Back = Path.Combine(Cartella_Dati, X_V(6))
        For i = 2 To 9
            X_Pref_Us(i) = X_V(5 + i)
        Next
        X_Color = CBool(X_V(15))
        X_Sugg_Call = CBool(X_V(16))
        X_Min_Point(0) = CInt(X_V(17))
        X_Min_Point(1) = CInt(X_V(18))
        X_Spec_Day = CBool(X_V(19))
        X_Spec_Day_Cod = CInt(X_V(20))
        X_Title = X_V(21)
        Directory.CreateDirectory(X_Per_Logs)
    End Sub

    ''' <summary>
    ''' Riscrive Cota2023.ini con le impostazioni in uso, lingua compresa.
    ''' </summary>
    Public Sub Scrive_Dat_Ini()
        Dim X_K() As String = {"Lingua", "Qrz_Url", "Qrz_User", "Qrz_Password", "Cartella_Log", "Guida", "Cartella_Backup",
                               "Rst_Fonia", "Rst_Altri", "Banda", "Modo", "Pref_6", "Pref_7", "Tasto_Qso", "Commento",
                               "Colore", "Suggerisci_Call", "Punti_Min_Italia", "Punti_Min_Altri", "Giorno_Speciale", "Codice_Giorno", "Titolo"}
        Dim X_V() As Object = {X_Lang_Value, X_Imp_Data(10), X_Qrz_User, X_Qrz_Pwd, X_Per_Logs, X_Help_File, X_Per_Back,
                               X_Pref_Us(2), X_Pref_Us(3), X_Pref_Us(4), X_Pref_Us(5), X_Pref_Us(6), X_Pref_Us(7), X_Pref_Us(8), X_Pref_Us(9),
                               X_Color, X_Sugg_Call, X_Min_Point(0), X_Min_Point(1), X_Spec_Day, X_Spec_Day_Cod, X_Title}
        File.WriteAllLines(Path.Combine(Cartella_Dati, "Cota2023.ini"), X_K.Select(Function(k, i) k & "=" & CStr(X_V(i))))
    End Sub

    ''' <summary>
    ''' Apre la guida (X_Help_File) all'argomento indicato.
    ''' </summary>
    Public Sub Apre_CHM(ByVal X_Page As String, ByVal X_Form As Form)
        Help.ShowHelp(X_Form, X_Help_File, HelpNavigator.Topic, X_Page)
    End Sub

    ''' <summary>
    ''' Apre la sessione QRZ con utente e password delle impostazioni.
    ''' </summary>
    Public Sub Login_Qrz()
        Call Chiama_QRZ(X_Q_Url & "?username=" & X_Qrz_User & ";password=" & X_Qrz_Pwd)
    End Sub

End Module
