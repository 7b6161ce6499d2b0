<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mod_Log_Hu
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
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Txt_Ope = New System.Windows.Forms.TextBox()
        Me.Txt_Oy = New System.Windows.Forms.TextBox()
        Me.Txt_Loc = New System.Windows.Forms.TextBox()
        Me.Txt_Qth = New System.Windows.Forms.TextBox()
        Me.Txt_Comm = New System.Windows.Forms.TextBox()
        Me.Txt_Note = New System.Windows.Forms.TextBox()
        Me.Txt_Prog = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Btn_Sav = New System.Windows.Forms.Button()
        Me.Btn_Exi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Id
        '
        Me.Lbl_Id.Location = New System.Drawing.Point(12, 10)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(300, 20)
        '
        'Labels
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Operatore"
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "O/Y"
        Me.Label3.Location = New System.Drawing.Point(12, 100)
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Locator"
        Me.Label4.Location = New System.Drawing.Point(12, 130)
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "Qth"
        Me.Label5.Location = New System.Drawing.Point(12, 160)
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.Text = "Commento"
        Me.Label6.Location = New System.Drawing.Point(12, 190)
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.Text = "Note"
        Me.Label7.Location = New System.Drawing.Point(12, 220)
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.Text = "Progr. Ric."
        '
        'TextBoxes
        '
        Me.Txt_Ope.Location = New System.Drawing.Point(110, 37)
        Me.Txt_Ope.Name = "Txt_Ope"
        Me.Txt_Ope.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Oy.Location = New System.Drawing.Point(110, 67)
        Me.Txt_Oy.Name = "Txt_Oy"
        Me.Txt_Oy.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Loc.Location = New System.Drawing.Point(110, 97)
        Me.Txt_Loc.Name = "Txt_Loc"
        Me.Txt_Loc.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Qth.Location = New System.Drawing.Point(110, 127)
        Me.Txt_Qth.Name = "Txt_Qth"
        Me.Txt_Qth.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Comm.Location = New System.Drawing.Point(110, 157)
        Me.Txt_Comm.Name = "Txt_Comm"
        Me.Txt_Comm.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Note.Location = New System.Drawing.Point(110, 187)
        Me.Txt_Note.Name = "Txt_Note"
        Me.Txt_Note.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Prog.Location = New System.Drawing.Point(110, 217)
        Me.Txt_Prog.Name = "Txt_Prog"
        Me.Txt_Prog.Size = New System.Drawing.Size(250, 20)
        '
        'Btn_Sav
        '
        Me.Btn_Sav.Location = New System.Drawing.Point(110, 255)
        Me.Btn_Sav.Name = "Btn_Sav"
        Me.Btn_Sav.Size = New System.Drawing.Size(120, 28)
        Me.Btn_Sav.Text = "Salva"
        '
        'Btn_Exi
        '
        Me.Btn_Exi.Location = New System.Drawing.Point(240, 255)
        Me.Btn_Exi.Name = "Btn_Exi"
        Me.Btn_Exi.Size = New System.Drawing.Size(120, 28)
        Me.Btn_Exi.Text = "Uscita"
        '
        'Frm_Mod_Log_Hu
        '
        Me.ClientSize = New System.Drawing.Size(380, 300)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lbl_Id, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Txt_Ope, Me.Txt_Oy, Me.Txt_Loc, Me.Txt_Qth, Me.Txt_Comm, Me.Txt_Note, Me.Txt_Prog, Me.Btn_Sav, Me.Btn_Exi})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Mod_Log_Hu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica Qso"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Txt_Ope As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Oy As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Loc As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Qth As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Comm As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Note As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Prog As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Btn_Sav As System.Windows.Forms.Button
    Friend WithEvents Btn_Exi As System.Windows.Forms.Button
End Class
