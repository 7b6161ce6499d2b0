Imports System.Data.SqlServerCe

''' <summary>
''' Dati personali del nominativo in txt_Rice, letti e salvati in DIR_HUNT di Book_1.sdf.
''' </summary>
Public Class Frm_Pers_Dat

    ''' <summary>
    ''' This form works on Book_1.sdf, a different database from the Cota_Log.sdf used by the log
    ''' forms.
    ''' </summary>
    Private X_Con_Dbb As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Cmd As SqlCeCommand

    Private Sub Frm_Pers_Dat_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        X_Cmd = New SqlCeCommand("SELECT * FROM DIR_HUNT WHERE CALL = @CALL", X_Con_Dbb)
        ' The caller fills txt_Rice before showing the form. The lookup uses the trimmed text, the
        ' same key Assegna_Param saves under, so " IZ0AAA " loads and saves row IZ0AAA. If no row
        ' is found, the boxes are left as they were.
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Rice.Text))
        If X_Con_Dbb.State = ConnectionState.Closed Then X_Con_Dbb.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_Reader.Read
            Txt_Oper.Text = X_Reader("OPER").ToString()
            Txt_Gen.Text = X_Reader("GEN_MF").ToString()
            Txt_Country.Text = X_Reader("COUNTRY").ToString()
            Txt_Locat.Text = X_Reader("LOCATOR").ToString()
            Txt_Ema.Text = X_Reader("EMAIL").ToString()
        End While
        ' The connection stays open after loading, and the save below reuses it.
        X_Reader.Close()

    End Sub

    ''' <summary>
    ''' Aggiorna la riga del nominativo, o la inserisce se non c'è.
    ''' </summary>
    Private Sub Btn_Sav_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Sav.Click

        If X_Con_Dbb.State = ConnectionState.Closed Then X_Con_Dbb.Open()
        X_Cmd = New SqlCeCommand("UPDATE DIR_HUNT SET OPER = @OPER, GEN_MF = @GEN_MF, COUNTRY = @COUNTRY, LOCATOR = @LOCATOR, EMAIL = @EMAIL WHERE CALL = @CALL", X_Con_Dbb)
        Assegna_Param()
        ' A count of zero means no row has this CALL yet, so the row is inserted. Worked example:
        ' for a new call the UPDATE returns 0 and one row is inserted; for a known call it returns
        ' 1 and nothing is inserted.
        If X_Cmd.ExecuteNonQuery() = 0 Then
            X_Cmd = New SqlCeCommand("INSERT INTO DIR_HUNT (CALL, OPER, GEN_MF, COUNTRY, LOCATOR, EMAIL) VALUES (@CALL, @OPER, @GEN_MF, @COUNTRY, @LOCATOR, @EMAIL)", X_Con_Dbb)
            ' The new command starts with an empty parameter collection, so the values must be
            ' added again.
            Assegna_Param()
            X_Cmd.ExecuteNonQuery()
        End If
        X_Con_Dbb.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' The parameters are added to whatever X_Cmd holds at that moment, so this must run once,
    ''' right after each new command. The names match both the UPDATE and the INSERT.
    ''' </summary>
    Private Sub Assegna_Param()
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Rice.Text))
        X_Cmd.Parameters.AddWithValue("@OPER", Trim(Txt_Oper.Text))
        X_Cmd.Parameters.AddWithValue("@GEN_MF", Trim(Txt_Gen.Text))
        X_Cmd.Parameters.AddWithValue("@COUNTRY", Trim(Txt_Country.Text))
        X_Cmd.Parameters.AddWithValue("@LOCATOR", Trim(Txt_Locat.Text))
        X_Cmd.Parameters.AddWithValue("@EMAIL", Trim(Txt_Ema.Text))
    End Sub

    Private Sub Btn_Exi_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Exi.Click
        Me.Close()
    End Sub

End Class

