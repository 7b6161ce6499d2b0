Imports System.Data.SqlServerCe

''' <summary>
''' Suggerisce i nominativi degli attivatori abilitati nell'anno che iniziano con Txt_Ric; un clic
''' porta il nominativo nel log del cacciatore e lo cerca.
''' </summary>
Public Class Frm_Call_Sugg

    Private X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Cmd As SqlCeCommand

    Private Sub Txt_Ric_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Ric.TextChanged

        ' Each keystroke rebuilds the query, and the typed text plus "%" makes a prefix match:
        ' "IK" lists every call starting with "IK" that is enabled for X_Year, while empty text
        ' lists all of them.
        X_Cmd = New SqlCeCommand("SELECT CALL FROM DIR_ATT WHERE ABIL_ATT = 'Y' AND YEAR_ABIL = @YEAR AND CALL LIKE @CALL ORDER BY CALL", X_Con_Dbl)
        X_Cmd.Parameters.AddWithValue("@YEAR", X_Year)
        X_Cmd.Parameters.AddWithValue("@CALL", Txt_Ric.Text & "%")
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Ds As New DataSet()
        Dim X_Adapter As New SqlCeDataAdapter(X_Cmd)
        X_Adapter.Fill(X_Ds, "Call")
        ' The connection is closed after each fill, so it is not held open between keystrokes.
        X_Con_Dbl.Close()
        Dgv_Call.DataSource = X_Ds.Tables("Call")
        ' Clearing the selection leaves no row chosen until the user clicks one.
        Dgv_Call.ClearSelection()

    End Sub

    Private Sub Dgv_Call_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Call.CellClick

        ' A click on the column header gives row index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Frm_Log_Hunt.txt_Cerc_Hu.Text = Dgv_Call(0, e.RowIndex).Value.ToString()
        ' This runs the hunter form's search directly, just as its Find button would.
        Frm_Log_Hunt.btn_Find_Hu_Click(sender, e)

    End Sub

    Public Sub Btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
