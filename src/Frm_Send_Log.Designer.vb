<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Send_Log
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Rtb_Comm = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Rtb_Comm
        '
        Me.Rtb_Comm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rtb_Comm.Name = "Rtb_Comm"
        '
        'Frm_Send_Log
        '
        Me.ClientSize = New System.Drawing.Size(400, 150)
        Me.Controls.Add(Me.Rtb_Comm)
        Me.Name = "Frm_Send_Log"
        Me.Text = "Commento al Log"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Rtb_Comm As System.Windows.Forms.RichTextBox
End Class
