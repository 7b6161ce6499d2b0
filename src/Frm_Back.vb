Imports System.IO
Imports System.Globalization

''' <summary>
''' Copia Cota_Log.sdf e Book_1.sdf nella cartella di backup, con data e ora UTC nel nome.
''' </summary>
Public Class Frm_Back

    Private Sub Frm_Back_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Dim X_Stamp As String = Date.UtcNow.ToString("yyyyMMdd_HHmmss", CultureInfo.InvariantCulture)
        Directory.CreateDirectory(X_Per_Back)
        Lbl_Back.Text = "Backup:"
        For Each X_Db As String In {"Cota_Log", "Book_1"}
            Dim X_Dest As String = Path.Combine(X_Per_Back, X_Db & "_" & X_Stamp & ".sdf")
            File.Copy(Path.Combine(Cartella_Dati, X_Db & ".sdf"), X_Dest, True)
            Lbl_Back.Text &= vbCrLf & X_Dest
        Next
        X_Backup = False

    End Sub

    Private Sub Btn_Exi_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Exi.Click
        Me.Close()
    End Sub

End Class
