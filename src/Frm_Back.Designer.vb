<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Back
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
        Me.Lbl_Back = New System.Windows.Forms.Label()
        Me.Btn_Exi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Back
        '
        Me.Lbl_Back.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_Back.Name = "Lbl_Back"
        Me.Lbl_Back.Size = New System.Drawing.Size(456, 80)
        '
        'Btn_Exi
        '
        Me.Btn_Exi.Location = New System.Drawing.Point(373, 100)
        Me.Btn_Exi.Name = "Btn_Exi"
        Me.Btn_Exi.Size = New System.Drawing.Size(95, 28)
        Me.Btn_Exi.Text = "Uscita"
        '
        'Frm_Back
        '
        Me.ClientSize = New System.Drawing.Size(480, 140)
        Me.Controls.Add(Me.Lbl_Back)
        Me.Controls.Add(Me.Btn_Exi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Back"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Back As System.Windows.Forms.Label
    Friend WithEvents Btn_Exi As System.Windows.Forms.Button
End Class
