' Exports the log in use as a Cabrillo-style text file and gathers log header details into a
' shared string array. Save_Cabrillo derives the target path from the log name and type, then
' calls Scrive_Intest_Cabri to create or overwrite the file with the header. It then calls
' Scrive_Record_Cabri to append one QSO line per row plus the closing marker, so the header step
' must run first. The database routines share this module's connection and command, opening the
' connection only when it is closed and closing it afterwards.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports System.IO
Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data

Module Mod_Save_Log
    Dim X_Cmd As SqlCeCommand
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' X_Dat_Str holds the details read by Legge_Elenco_Log at fixed indices 0 to 38. X_Percorso is
    ''' the export path set by Save_Cabrillo and read by both writers.
    ''' </summary>
    Dim X_Line(50) As String, X_Dat_Str(50) As String, X_sSql As String, X_Percorso As String

    Private Sub Legge_Elenco_Log()

        Select Case X_Log_Tipe
            Case 0
                X_Dat_Str(0) = "Export from COTA Award - Cacciatore"
            Case 1
                X_Dat_Str(0) = "Export from COTA Award - Attivatore"
            Case 2
        End Select

        X_sSql = "SELECT * FROM ELEN_LOG "
        X_sSql += "WHERE CALL_LOG = @Call_Log "
        X_sSql += "AND LOG_IN_USO = 'Y' "
        X_sSql += "AND LOG_NUM = " & X_Log_Num_Use & " "
        X_sSql += "AND LOG_YEAR = " & X_Year_Use

        X_Cmd = New SqlCeCommand(X_sSql, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@Call_Log", If(X_Call_Use, ""))

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Dim Rd As SqlCeDataReader = X_Cmd.ExecuteReader()

        ' Every column is copied as text into slots 1 to 33. With several matching rows the last
        ' one's values remain, and with no match those slots keep earlier contents.
        While Rd.Read()

            X_Dat_Str(1) = Rd("LOG_IN_USO").ToString
            X_Dat_Str(2) = Rd("CALL_LOG").ToString
            X_Dat_Str(3) = Rd("CALL_RESP").ToString
            X_Dat_Str(4) = Rd("OPER_LOG").ToString
            X_Dat_Str(5) = Rd("OPER_RES").ToString
            X_Dat_Str(6) = Rd("LOG_COD_TIP").ToString
            X_Dat_Str(7) = Rd("LOG_NUM").ToString
            X_Dat_Str(8) = Rd("LOG_YEAR").ToString
            X_Dat_Str(9) = Rd("LOG_CART").ToString
            X_Dat_Str(10) = Rd("LOG_GEN").ToString
            X_Dat_Str(11) = Rd("LOG_PROG").ToString
            X_Dat_Str(12) = Rd("LOG_SCORE").ToString
            X_Dat_Str(13) = Rd("LOG_CLASS_TIP").ToString
            X_Dat_Str(14) = Rd("LOG_CLASS_DESC").ToString
            X_Dat_Str(15) = Rd("LOG_NAME").ToString
            X_Dat_Str(16) = Rd("LOG_DESC_CALL").ToString
            X_Dat_Str(17) = Rd("CODE_POINT").ToString
            X_Dat_Str(18) = Rd("CODE_BAND").ToString
            X_Dat_Str(19) = Rd("LOG_STROKE").ToString
            X_Dat_Str(20) = Rd("LOG_COUNTRY").ToString
            X_Dat_Str(21) = Rd("LOG_FLAG").ToString
            X_Dat_Str(22) = Rd("PROG_YN").ToString
            X_Dat_Str(23) = Rd("LOG_RES_GEN").ToString
            X_Dat_Str(24) = Rd("CODE_PROG").ToString
            X_Dat_Str(25) = Rd("STAZ_SPEC").ToString
            X_Dat_Str(26) = Rd("NOTE_LOG").ToString
            X_Dat_Str(27) = Rd("CHECK_LOG").ToString
            X_Dat_Str(28) = Rd("LOG_CLASS_CODE").ToString
            X_Dat_Str(29) = Rd("BAND_PREF").ToString
            X_Dat_Str(30) = Rd("MODE_PREF").ToString
            X_Dat_Str(31) = Rd("EMAIL").ToString
            X_Dat_Str(32) = Rd("LOCATOR_USE").ToString
            X_Dat_Str(33) = Rd("EMAIL_RESP").ToString

        End While

        X_Con_Dbg.Close()
        Dim x_Bit As String

        If Environment.Is64BitOperatingSystem Then
            x_Bit = 64
        Else
            x_Bit = 32
        End If

        ' Slots 34 to 38 add registration data, the Windows user name, the OS bitness and the
        ' application version.
        X_Dat_Str(34) = X_Reg_User & " " & X_Reg_Ope
        X_Dat_Str(35) = My.User.Name
        X_Dat_Str(36) = "S.O. Ver. " & Str(x_Bit) & " Bit  "
        X_Dat_Str(37) = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." _
                      & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build
        X_Dat_Str(38) = X_Agg_Num

    End Sub

    Public Sub Save_Cabrillo()

        Dim X_Sp_Log As String

        ' Runs before any shared log value is read here, so the file name and both queries use
        ' whatever values it leaves.
        Frm_Main.Legge_Log_In_Uso()

        X_Sp_Log = X_Log_Name_Use
        ' Example: "Test.log" becomes "Test_CH.cab" for type 0 and "Test_CA.cab" for type 1.
        ' Replace matches only a lowercase ".log". Type 2 sets nothing, so X_Percorso and
        ' X_File_Cab keep their previous values.
        Select Case X_Log_Tipe
            Case 0
                X_Sp_Log = X_Sp_Log.Replace(".log", "_CH.cab")
                X_Percorso = X_Per_Logs & X_Sp_Log
                X_File_Cab = X_Sp_Log
            Case 1
                X_Sp_Log = X_Sp_Log.Replace(".log", "_CA.cab")
                X_Percorso = X_Per_Logs & X_Sp_Log
                X_File_Cab = X_Sp_Log
            Case 2
        End Select

        Clipboard.Clear()
        Clipboard.SetText(X_Percorso)
        Scrive_Intest_Cabri()
        Scrive_Record_Cabri()

    End Sub

    Private Sub Scrive_Intest_Cabri()

        Dim sw As StreamWriter, X_Mode_Cabril As String
        Dim X_S_Cabril(20) As String, xc As Integer

        X_S_Cabril(0) = "START-OF-LOG: 3.0"
        X_S_Cabril(1) = "CREATED-BY: C.O.T.A. Award - "
        X_S_Cabril(2) = "CONTEST: " & X_Title
        X_S_Cabril(3) = "CALLSIGN: " & X_Call_Use & " - Resp. " & X_Call_Resp
        X_S_Cabril(4) = "NAME: " & X_Ope_Use & " - Resp. " & X_Ope_Resp
        X_S_Cabril(5) = "ADDRESS: "
        X_S_Cabril(6) = "ADDRESS-POSTALCODE: "
        X_S_Cabril(7) = "ADDRESS-CITY: "
        X_S_Cabril(8) = "ADDRESS-STATE-PROVINCE: "
        X_S_Cabril(9) = "ADDRESS-COUNTRY: " & X_Country_Use
        X_S_Cabril(10) = "CATEGORY-OPERATOR: SINGLE-OP"

        X_Mode_Cabril = "0"
        ' FO maps to PH, CW to CW, MA to MIXED, and both D1 and FT to DIGIT. Any other code keeps
        ' "0".
        Select Case X_Cod_Use
            Case "FO"
                X_Mode_Cabril = "PH"
            Case "CW"
                X_Mode_Cabril = "CW"
            Case "MA"
                X_Mode_Cabril = "MIXED"
            Case "D1"
                X_Mode_Cabril = "DIGIT"
            Case "FT"
                X_Mode_Cabril = "DIGIT"
        End Select
        X_S_Cabril(11) = "CATEGORY-MODE: " & X_Mode_Cabril
        X_S_Cabril(12) = "CATEGORY-BAND:  All"
        X_S_Cabril(13) = "X-POINT: " & X_Pun_Cod_Use
        X_S_Cabril(14) = "X-QSO: " & X_Prog_Use & " " & X_Prog_Send
        X_S_Cabril(15) = "CLAIMED-SCORE: " & X_Score_Log.ToString

        X_S_Cabril(16) = "EMAIL: " & Trim(X_Ema_Use) & " - Resp. " & X_Ema_Resp_Use
        X_S_Cabril(17) = "SOAPBOX: Log Name: " & X_Log_Name_Use
        ' The comment comes from the send form's text box only while that form is visible.
        ' Otherwise a fixed comment is written.
        If Frm_Send_Log.Visible = True Then
            X_S_Cabril(18) = "SOAPBOX: Comment " & Frm_Send_Log.Rtb_Comm.Text
        Else
            X_S_Cabril(18) = "SOAPBOX: Comment Salvataggio da programma"
        End If

        X_S_Cabril(19) = "SOAPBOX: Fields Qrg-Band-Mode-Date-Time-User-Rst-Prg-Call-Rst-Code"

        ' Log Hunt

        sw = File.CreateText(X_Percorso)
        ' File.CreateText has already replaced any existing file of that name. Each export
        ' therefore starts empty before the twenty header lines and a blank separator line.
        For xc = 0 To 19
            sw.WriteLine(X_S_Cabril(xc))
        Next
        sw.WriteLine(" ")
        sw.Close()

    End Sub

    Private Sub Scrive_Record_Cabri()

        Dim X_Field(18) As String, X_DwY() As String, Y_Field As String, Rd As SqlCeDataReader
        Dim sw As StreamWriter

        ' Appends to the file that Scrive_Intest_Cabri created. If that file were missing,
        ' AppendText would create it without a header.
        sw = File.AppendText(X_Percorso)
        ReDim X_DwY(3)

        X_Field(0) = "QSO: " & vbTab
        Crea_Sql(2)

        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@Call_Use", If(X_Call_Use, ""))

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Rd = X_Cmd.ExecuteReader()
        While Rd.Read

            X_Field(1) = Rd("LOG_BAND").ToString & vbTab
            X_Field(2) = Rd("LOG_DATE").ToString
            X_Field(3) = Rd("LOG_T_IN").ToString
            X_Field(4) = Rd("LOG_CALL_USE").ToString & vbTab
            X_Field(5) = Rd("LOG_QSO_CALL").ToString & vbTab
            X_Field(6) = Rd("LOG_QSO_OPER").ToString & vbTab
            X_Field(7) = Rd("LOG_QSO_RST_TX").ToString & vbTab
            X_Field(8) = Rd("LOG_MODE").ToString & vbTab

            ' Type 0 logs use the progressive sent and type 1 logs use the own progressive. Type 2
            ' leaves slot 9 as it was on the previous row.
            Select Case X_Log_Tipe
                Case 0
                    X_Field(9) = Rd("LOG_QSO_PROG_SEND").ToString & vbTab
                Case 1
                    X_Field(9) = Rd("LOG_QSO_PROG").ToString & vbTab
                Case 2
            End Select

            X_Field(10) = Rd("LOG_QSO_POINT").ToString
            X_Field(11) = Rd("LOG_QSO_PROG").ToString & vbTab
            X_Field(12) = Rd("LOG_QSO_RST_RX").ToString & vbTab
            X_Field(13) = Rd("LOG_QSO_QRG").ToString & vbTab
            X_Field(14) = Rd("LOG_QSO_NOTE").ToString & vbTab
            X_Field(15) = Rd("LOG_QSO_JOLLY").ToString

            ' LOG_DATE must hold at least ten characters in dd/mm/yyyy layout, which becomes
            ' yyyy-mm-dd. Shorter text makes Substring throw.
            X_DwY(0) = X_Field(2).Substring(6, 4) & "-"
            X_DwY(1) = X_Field(2).Substring(3, 2) & "-"
            X_DwY(2) = X_Field(2).Substring(0, 2)
            X_Field(2) = X_DwY(0) & X_DwY(1) & X_DwY(2) & vbTab

            ' Dots are stripped from the frequency, so "14.250" becomes "14250".
            X_Field(13) = X_Field(13).Replace(".", "")

            ' LOG_T_IN is read as hh:mm:ss and packed to hhmmss, so "14:05:09" becomes "140509".
            X_DwY(0) = X_Field(3).Substring(0, 2)
            X_DwY(1) = X_Field(3).Substring(3, 2)
            X_DwY(2) = X_Field(3).Substring(6, 2)
            X_Field(3) = X_DwY(0) & X_DwY(1) & X_DwY(2) & vbTab

            ' The line order is: QSO tag, frequency, band, mode, date, time, own call, RST sent,
            ' progressive, worked call, RST received, then the point code.
            Y_Field = X_Field(0)
            Y_Field += X_Field(13)
            Y_Field += X_Field(1)
            Y_Field += X_Field(8)
            Y_Field += X_Field(2)
            Y_Field += X_Field(3)
            Y_Field += X_Field(4)
            Y_Field += X_Field(7)
            Y_Field += X_Field(9)
            Y_Field += X_Field(5)
            Y_Field += X_Field(12)

            ' A "Y" in LOG_QSO_JOLLY appends J to the point code, so "P12" becomes "P12J".
            If X_Field(15) = "Y" Then
                Y_Field += X_Field(10) & "J" & vbTab
            Else
                Y_Field += X_Field(10) & vbTab
            End If

            sw.WriteLine(Y_Field)
            Y_Field = ""

        End While
        Rd.Close()
        X_Con_Dbg.Close()

        sw.WriteLine("END-OF-LOG:")
        sw.Close()

    End Sub
    ''' <summary>
    ''' Only selector 2 builds a query: LOG_HUN rows for type 0 and LOG_ATT rows for type 1, ordered
    ''' by progressive. For type 2 the filters are appended to whatever X_Sql(2) already held.
    ''' </summary>
    Private Sub Crea_Sql(X_Sc As Integer)

        Select Case X_Sc

            Case 0

            Case 1

            Case 2
                Select Case X_Log_Tipe
                    Case 0
                        X_Sql(2) = "SELECT * FROM LOG_HUN WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 1
                        X_Sql(2) = "SELECT * FROM LOG_ATT WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 2
                End Select
                X_Sql(2) &= "AND LOG_CALL_USE = @Call_Use "
                X_Sql(2) &= "AND LOG_QSO_YEAR = " & X_Year_Use & " "
                X_Sql(2) &= "ORDER BY LOG_QSO_PROG"

            Case 3

            Case 4

            Case 10

            Case 11


        End Select


    End Sub

End Module
