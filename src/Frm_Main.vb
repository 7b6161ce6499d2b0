Imports System.Data.SqlServerCe
Imports System.Globalization

''' <summary>
''' Form principale: legge le impostazioni, tiene l'orologio UTC, chiede la registrazione dell'anno
''' e apre il log del cacciatore.
''' </summary>
Public Class Frm_Main

    ''' <summary>
    ''' The form's connection is opened on demand by each reader or command below and is never
    ''' closed by this form, so it stays open between calls. |DataDirectory| resolves to the
    ''' AppDomain's "DataDirectory" value.
    ''' </summary>
    Private X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Holds ABI_YEAR from the last row Legge_Regis read. It is 0 until then, so it cannot match
    ''' X_Year before the first read.
    ''' </summary>
    Private X_Reg_Year As Integer
    Private X_Reg_Gen, X_Reg_Country, X_Reg_Ema As String

    Private Sub Frm_Main_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' The order matters. The settings are read first, and the tick is run by hand before the
        ' timer starts so that X_Year is filled before the registration check. Without that call,
        ' X_Year would still be 0 at the comparison.
        Call Legge_Dat_Ini()
        X_Agg_Num = My.Application.Info.Version.ToString()
        Call Tim_Utc_Tick(sender, e)
        Tim_Utc.Start()

        ' Senza registrazione per l'anno in corso si registra prima di proseguire.
        Call Legge_Regis()
        ' If the dialog closes without a registration for this year, the second read leaves the
        ' years different. The assignment below is then skipped, but the in-use log is still
        ' loaded.
        If X_Reg_Year <> X_Year Then
            Frm_Regist.ShowDialog()
            Call Legge_Regis()
        End If

        ' Naming the in-use log is tied to a registration for the current UTC year.
        If X_Reg_Year = X_Year Then Call Assegna_Log_In_Uso()
        Call Legge_Log_In_Uso()

    End Sub

    Private Sub Tim_Utc_Tick(sender As System.Object, e As System.EventArgs) Handles Tim_Utc.Tick

        ' The same UtcNow value feeds every field, so date, time and counters agree within one
        ' tick.
        Dim X_Utc As Date = Date.UtcNow

        ' With InvariantCulture the "/" in the format stays a slash, whatever the thread's
        ' culture.
        X_Data_Utc = X_Utc.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        X_Time_Utc = X_Utc.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
        X_Ora = X_Utc.Hour
        X_Minut = X_Utc.Minute
        X_Second = X_Utc.Second
        X_Day_Num = X_Utc.DayOfYear
        X_Year = X_Utc.Year
        ' Whole seconds since UTC midnight, 0 to 86399. Worked example: at 13:05:07 UTC this is
        ' 13*3600 + 5*60 + 7 = 47107.
        X_Time_Code = CInt(Math.Floor(X_Utc.TimeOfDay.TotalSeconds))
        Lbl_Utc.Text = X_Data_Utc & "  " & X_Time_Utc & " UTC"

    End Sub

    Private Sub Legge_Regis()

        X_Cmd = New SqlCeCommand("SELECT CALL_REG,OPER_REG,GEN_MF,COUNTRY,EMAIL,ABI_YEAR FROM TAB_REGI", X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        ' If TAB_REGI has several rows, the last one wins. If it has none, the fields keep their
        ' earlier values. ABI_YEAR must be numeric, because CInt cannot convert a null.
        While X_Reader.Read
            X_Reg_User = X_Reader("CALL_REG").ToString()
            X_Reg_Ope = X_Reader("OPER_REG").ToString()
            X_Reg_Gen = X_Reader("GEN_MF").ToString()
            X_Reg_Country = X_Reader("COUNTRY").ToString()
            X_Reg_Ema = X_Reader("EMAIL").ToString()
            X_Reg_Year = CInt(X_Reader("ABI_YEAR"))
        End While
        ' Only the reader is closed; the connection stays open for the next command.
        X_Reader.Close()

    End Sub

    ''' <summary>
    ''' Il log in uso senza nominativo prende quello registrato, con operatore, generazione, paese ed e-mail.
    ''' </summary>
    Private Sub Assegna_Log_In_Uso()

        ' Only in-use rows whose CALL_LOG is null or empty are changed, so a log that already has
        ' a callsign keeps it. Running this at every start changes nothing after the first time.
        X_Cmd = New SqlCeCommand("UPDATE ELEN_LOG SET CALL_LOG = @CALL, OPER_LOG = @OPER, LOG_GEN = @GEN, LOG_COUNTRY = @COUNTRY, EMAIL = @EMAIL " _
                               & "WHERE LOG_IN_USO = 'Y' AND (CALL_LOG IS NULL OR CALL_LOG = '')", X_Con_Dbl)
        X_Cmd.Parameters.AddWithValue("@CALL", X_Reg_User)
        X_Cmd.Parameters.AddWithValue("@OPER", X_Reg_Ope)
        X_Cmd.Parameters.AddWithValue("@GEN", X_Reg_Gen)
        X_Cmd.Parameters.AddWithValue("@COUNTRY", X_Reg_Country)
        X_Cmd.Parameters.AddWithValue("@EMAIL", X_Reg_Ema)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Legge il log in uso (ELEN_LOG con LOG_IN_USO = 'Y') nelle variabili globali.
    ''' </summary>
    Public Sub Legge_Log_In_Uso()

        ' If several rows are marked 'Y', the last one read fills the globals. If none is marked,
        ' the globals keep their previous values.
        X_Cmd = New SqlCeCommand("SELECT * FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'", X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_Reader.Read
            X_Call_Use = X_Reader("CALL_LOG").ToString()
            X_Call_Resp = X_Reader("CALL_RESP").ToString()
            X_Ope_Use = X_Reader("OPER_LOG").ToString()
            X_Ope_Resp = X_Reader("OPER_RES").ToString()
            X_Log_Tipe = CInt(X_Reader("LOG_COD_TIP"))
            X_Log_Num_Use = CInt(X_Reader("LOG_NUM"))
            X_Year_Use = CInt(X_Reader("LOG_YEAR"))
            ' Only "Y" gives True. A null reads as an empty string through ToString, so it gives
            ' False.
            X_Log_Cart_Use = X_Reader("LOG_CART").ToString() = "Y"
            X_Gen_Use = X_Reader("LOG_GEN").ToString()
            X_Gen_Resp = X_Reader("LOG_RES_GEN").ToString()
            X_Prog_Use = CInt(X_Reader("LOG_PROG"))
            X_Score_Log = CInt(X_Reader("LOG_SCORE"))
            X_Cod_Use = X_Reader("LOG_CLASS_CODE").ToString()
            X_Cod_U_Desc = X_Reader("LOG_CLASS_DESC").ToString()
            X_Log_Name_Use = X_Reader("LOG_NAME").ToString()
            X_Pun_Cod_Use = CInt(X_Reader("CODE_POINT"))
            X_Country_Use = X_Reader("LOG_COUNTRY").ToString()
            X_Ema_Use = X_Reader("EMAIL").ToString()
            X_Ema_Resp_Use = X_Reader("EMAIL_RESP").ToString()
        End While
        X_Reader.Close()

    End Sub

    Private Sub tsm_Log_Click(sender As System.Object, e As System.EventArgs) Handles tsm_Log.Click
        Frm_Log_Hunt.Show()
    End Sub

    Private Sub tsm_Azzera_Click(sender As System.Object, e As System.EventArgs) Handles tsm_Azzera.Click
        Frm_Regist.Azzera_Regis()
        ' Il form non viene mostrato: chiudendolo si ferma anche il suo timer di uscita.
        Frm_Regist.Dispose()
    End Sub

    Private Sub tsm_Esci_Click(sender As System.Object, e As System.EventArgs) Handles tsm_Esci.Click
        Me.Close()
    End Sub

End Class
