<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Pers_Dat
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
        Me.txt_Rice = New System.Windows.Forms.TextBox()
        Me.Txt_Oper = New System.Windows.Forms.TextBox()
        Me.Txt_Gen = New System.Windows.Forms.TextBox()
        Me.Txt_Country = New System.Windows.Forms.TextBox()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Txt_Ema = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_Sav = New System.Windows.Forms.Button()
        Me.Btn_Exi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Labels
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Call"
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "Operatore"
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Generazione"
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "Paese"
        Me.Label5.Location = New System.Drawing.Point(12, 135)
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.Text = "Locator"
        Me.Label6.Location = New System.Drawing.Point(12, 165)
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.Text = "E-mail"
        '
        'TextBoxes
        '
        Me.txt_Rice.Location = New System.Drawing.Point(110, 12)
        Me.txt_Rice.Name = "txt_Rice"
        Me.txt_Rice.ReadOnly = True
        Me.txt_Rice.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Oper.Location = New System.Drawing.Point(110, 42)
        Me.Txt_Oper.Name = "Txt_Oper"
        Me.Txt_Oper.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Gen.Location = New System.Drawing.Point(110, 72)
        Me.Txt_Gen.Name = "Txt_Gen"
        Me.Txt_Gen.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Country.Location = New System.Drawing.Point(110, 102)
        Me.Txt_Country.Name = "Txt_Country"
        Me.Txt_Country.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Locat.Location = New System.Drawing.Point(110, 132)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Ema.Location = New System.Drawing.Point(110, 162)
        Me.Txt_Ema.Name = "Txt_Ema"
        Me.Txt_Ema.Size = New System.Drawing.Size(200, 20)
        '
        'Btn_Sav
        '
        Me.Btn_Sav.Location = New System.Drawing.Point(110, 200)
        Me.Btn_Sav.Name = "Btn_Sav"
        Me.Btn_Sav.Size = New System.Drawing.Size(95, 28)
        Me.Btn_Sav.Text = "Salva"
        '
        'Btn_Exi
        '
        Me.Btn_Exi.Location = New System.Drawing.Point(215, 200)
        Me.Btn_Exi.Name = "Btn_Exi"
        Me.Btn_Exi.Size = New System.Drawing.Size(95, 28)
        Me.Btn_Exi.Text = "Uscita"
        '
        'Frm_Pers_Dat
        '
        Me.ClientSize = New System.Drawing.Size(330, 245)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.txt_Rice, Me.Txt_Oper, Me.Txt_Gen, Me.Txt_Country, Me.Txt_Locat, Me.Txt_Ema, Me.Btn_Sav, Me.Btn_Exi})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Pers_Dat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati Personali"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Rice As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Oper As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gen As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Country As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Locat As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_Sav As System.Windows.Forms.Button
    Friend WithEvents Btn_Exi As System.Windows.Forms.Button
End Class
