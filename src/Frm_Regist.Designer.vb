<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Regist
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Regist))
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.lbl_Call = New System.Windows.Forms.Label()
        Me.txt_Find = New System.Windows.Forms.TextBox()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.lbl_Reg_Avv = New System.Windows.Forms.Label()
        Me.Btn_Exi = New System.Windows.Forms.Button()
        Me.Lbl_Call_R = New System.Windows.Forms.Label()
        Me.Btn_Reg = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rdb_Ted = New System.Windows.Forms.RadioButton()
        Me.Rdb_Esp = New System.Windows.Forms.RadioButton()
        Me.Rdb_Fra = New System.Windows.Forms.RadioButton()
        Me.Rdb_Eng = New System.Windows.Forms.RadioButton()
        Me.Rdb_Ita = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lbl_Op = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_Data = New System.Windows.Forms.Label()
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Mod = New System.Windows.Forms.Button()
        Me.Lbl_D = New System.Windows.Forms.Label()
        Me.Pic_It = New System.Windows.Forms.PictureBox()
        Me.Pic_En = New System.Windows.Forms.PictureBox()
        Me.Pic_Fr = New System.Windows.Forms.PictureBox()
        Me.Pic_Sp = New System.Windows.Forms.PictureBox()
        Me.Pic_Te = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_Oper = New System.Windows.Forms.TextBox()
        Me.Txt_Gen = New System.Windows.Forms.TextBox()
        Me.Txt_Country = New System.Windows.Forms.TextBox()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Txt_Ema = New System.Windows.Forms.TextBox()
        Me.Btn_Clea = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.Pic_It, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_En, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Fr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Te, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(8, -2)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(402, 40)
        Me.lbl_Titolo.TabIndex = 11
        Me.lbl_Titolo.Text = "Registrazione"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Call
        '
        Me.lbl_Call.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Call.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call.Location = New System.Drawing.Point(9, 232)
        Me.lbl_Call.Name = "lbl_Call"
        Me.lbl_Call.Size = New System.Drawing.Size(99, 13)
        Me.lbl_Call.TabIndex = 23
        Me.lbl_Call.Text = "Inserisci il Call"
        Me.lbl_Call.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Find
        '
        Me.txt_Find.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Find.ForeColor = System.Drawing.Color.Blue
        Me.txt_Find.Location = New System.Drawing.Point(8, 248)
        Me.txt_Find.Name = "txt_Find"
        Me.txt_Find.Size = New System.Drawing.Size(100, 22)
        Me.txt_Find.TabIndex = 0
        Me.txt_Find.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Find
        '
        Me.btn_Find.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(108, 239)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(32, 32)
        Me.btn_Find.TabIndex = 22
        Me.btn_Find.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find.UseVisualStyleBackColor = True
        '
        'lbl_Reg_Avv
        '
        Me.lbl_Reg_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Avv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Avv.Location = New System.Drawing.Point(8, 93)
        Me.lbl_Reg_Avv.Name = "lbl_Reg_Avv"
        Me.lbl_Reg_Avv.Size = New System.Drawing.Size(402, 50)
        Me.lbl_Reg_Avv.TabIndex = 44
        Me.lbl_Reg_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Exi
        '
        Me.Btn_Exi.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exi.Location = New System.Drawing.Point(346, 247)
        Me.Btn_Exi.Name = "Btn_Exi"
        Me.Btn_Exi.Size = New System.Drawing.Size(59, 23)
        Me.Btn_Exi.TabIndex = 45
        Me.Btn_Exi.Text = "Uscita"
        Me.Btn_Exi.UseVisualStyleBackColor = True
        '
        'Lbl_Call_R
        '
        Me.Lbl_Call_R.BackColor = System.Drawing.Color.White
        Me.Lbl_Call_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call_R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call_R.Location = New System.Drawing.Point(8, 161)
        Me.Lbl_Call_R.Name = "Lbl_Call_R"
        Me.Lbl_Call_R.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Call_R.TabIndex = 47
        Me.Lbl_Call_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Reg
        '
        Me.Btn_Reg.Enabled = False
        Me.Btn_Reg.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Reg.Location = New System.Drawing.Point(281, 248)
        Me.Btn_Reg.Name = "Btn_Reg"
        Me.Btn_Reg.Size = New System.Drawing.Size(59, 23)
        Me.Btn_Reg.TabIndex = 6
        Me.Btn_Reg.Text = "Registra"
        Me.Btn_Reg.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Rdb_Ted)
        Me.Panel1.Controls.Add(Me.Rdb_Esp)
        Me.Panel1.Controls.Add(Me.Rdb_Fra)
        Me.Panel1.Controls.Add(Me.Rdb_Eng)
        Me.Panel1.Controls.Add(Me.Rdb_Ita)
        Me.Panel1.Location = New System.Drawing.Point(8, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(402, 28)
        Me.Panel1.TabIndex = 52
        '
        'Rdb_Ted
        '
        Me.Rdb_Ted.AutoSize = True
        Me.Rdb_Ted.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Ted.Location = New System.Drawing.Point(327, 4)
        Me.Rdb_Ted.Name = "Rdb_Ted"
        Me.Rdb_Ted.Size = New System.Drawing.Size(65, 20)
        Me.Rdb_Ted.TabIndex = 40
        Me.Rdb_Ted.TabStop = True
        Me.Rdb_Ted.Text = "Tedesco"
        Me.Rdb_Ted.UseVisualStyleBackColor = True
        '
        'Rdb_Esp
        '
        Me.Rdb_Esp.AutoSize = True
        Me.Rdb_Esp.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Esp.Location = New System.Drawing.Point(239, 4)
        Me.Rdb_Esp.Name = "Rdb_Esp"
        Me.Rdb_Esp.Size = New System.Drawing.Size(71, 20)
        Me.Rdb_Esp.TabIndex = 39
        Me.Rdb_Esp.TabStop = True
        Me.Rdb_Esp.Text = "Spagnolo"
        Me.Rdb_Esp.UseVisualStyleBackColor = True
        '
        'Rdb_Fra
        '
        Me.Rdb_Fra.AutoSize = True
        Me.Rdb_Fra.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Fra.Location = New System.Drawing.Point(154, 4)
        Me.Rdb_Fra.Name = "Rdb_Fra"
        Me.Rdb_Fra.Size = New System.Drawing.Size(67, 20)
        Me.Rdb_Fra.TabIndex = 38
        Me.Rdb_Fra.TabStop = True
        Me.Rdb_Fra.Text = "Francese"
        Me.Rdb_Fra.UseVisualStyleBackColor = True
        '
        'Rdb_Eng
        '
        Me.Rdb_Eng.AutoSize = True
        Me.Rdb_Eng.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Eng.Location = New System.Drawing.Point(78, 4)
        Me.Rdb_Eng.Name = "Rdb_Eng"
        Me.Rdb_Eng.Size = New System.Drawing.Size(59, 20)
        Me.Rdb_Eng.TabIndex = 37
        Me.Rdb_Eng.TabStop = True
        Me.Rdb_Eng.Text = "Inglese"
        Me.Rdb_Eng.UseVisualStyleBackColor = True
        '
        'Rdb_Ita
        '
        Me.Rdb_Ita.AutoSize = True
        Me.Rdb_Ita.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Ita.Location = New System.Drawing.Point(3, 4)
        Me.Rdb_Ita.Name = "Rdb_Ita"
        Me.Rdb_Ita.Size = New System.Drawing.Size(60, 20)
        Me.Rdb_Ita.TabIndex = 36
        Me.Rdb_Ita.TabStop = True
        Me.Rdb_Ita.Text = "Italiano"
        Me.Rdb_Ita.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Country"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(45, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Call"
        '
        'Lbl_Op
        '
        Me.Lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Op.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Op.Location = New System.Drawing.Point(144, 146)
        Me.Lbl_Op.Name = "Lbl_Op"
        Me.Lbl_Op.Size = New System.Drawing.Size(100, 13)
        Me.Lbl_Op.TabIndex = 55
        Me.Lbl_Op.Text = "Operatore"
        Me.Lbl_Op.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(306, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Email"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(268, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Gen."
        '
        'Lbl_Data
        '
        Me.Lbl_Data.BackColor = System.Drawing.Color.White
        Me.Lbl_Data.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Data.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Data.Location = New System.Drawing.Point(309, 159)
        Me.Lbl_Data.Name = "Lbl_Data"
        Me.Lbl_Data.Size = New System.Drawing.Size(96, 23)
        Me.Lbl_Data.TabIndex = 58
        Me.Lbl_Data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tim_Close
        '
        Me.Tim_Close.Enabled = True
        Me.Tim_Close.Interval = 60000
        '
        'Btn_Mod
        '
        Me.Btn_Mod.Enabled = False
        Me.Btn_Mod.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Mod.Location = New System.Drawing.Point(214, 247)
        Me.Btn_Mod.Name = "Btn_Mod"
        Me.Btn_Mod.Size = New System.Drawing.Size(59, 23)
        Me.Btn_Mod.TabIndex = 59
        Me.Btn_Mod.Text = "Aggiorna"
        Me.Btn_Mod.UseVisualStyleBackColor = True
        '
        'Lbl_D
        '
        Me.Lbl_D.AutoSize = True
        Me.Lbl_D.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_D.Location = New System.Drawing.Point(345, 145)
        Me.Lbl_D.Name = "Lbl_D"
        Me.Lbl_D.Size = New System.Drawing.Size(34, 13)
        Me.Lbl_D.TabIndex = 60
        Me.Lbl_D.Text = "Data"
        '
        'Pic_It
        '
        Me.Pic_It.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_It.Location = New System.Drawing.Point(22, 39)
        Me.Pic_It.Name = "Pic_It"
        Me.Pic_It.Size = New System.Drawing.Size(30, 18)
        Me.Pic_It.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_It.TabIndex = 61
        Me.Pic_It.TabStop = False
        '
        'Pic_En
        '
        Me.Pic_En.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_En.Location = New System.Drawing.Point(103, 39)
        Me.Pic_En.Name = "Pic_En"
        Me.Pic_En.Size = New System.Drawing.Size(30, 18)
        Me.Pic_En.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_En.TabIndex = 62
        Me.Pic_En.TabStop = False
        '
        'Pic_Fr
        '
        Me.Pic_Fr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Fr.Location = New System.Drawing.Point(182, 39)
        Me.Pic_Fr.Name = "Pic_Fr"
        Me.Pic_Fr.Size = New System.Drawing.Size(30, 18)
        Me.Pic_Fr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Fr.TabIndex = 63
        Me.Pic_Fr.TabStop = False
        '
        'Pic_Sp
        '
        Me.Pic_Sp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Sp.Location = New System.Drawing.Point(265, 39)
        Me.Pic_Sp.Name = "Pic_Sp"
        Me.Pic_Sp.Size = New System.Drawing.Size(30, 18)
        Me.Pic_Sp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Sp.TabIndex = 64
        Me.Pic_Sp.TabStop = False
        '
        'Pic_Te
        '
        Me.Pic_Te.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Te.Location = New System.Drawing.Point(355, 39)
        Me.Pic_Te.Name = "Pic_Te"
        Me.Pic_Te.Size = New System.Drawing.Size(30, 18)
        Me.Pic_Te.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Te.TabIndex = 65
        Me.Pic_Te.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(188, 187)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 201
        Me.Label3.Text = "Locator"
        '
        'Txt_Oper
        '
        Me.Txt_Oper.BackColor = System.Drawing.Color.White
        Me.Txt_Oper.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Oper.Location = New System.Drawing.Point(119, 161)
        Me.Txt_Oper.Name = "Txt_Oper"
        Me.Txt_Oper.ReadOnly = True
        Me.Txt_Oper.Size = New System.Drawing.Size(139, 22)
        Me.Txt_Oper.TabIndex = 1
        Me.Txt_Oper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Gen
        '
        Me.Txt_Gen.BackColor = System.Drawing.Color.White
        Me.Txt_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Gen.Location = New System.Drawing.Point(269, 161)
        Me.Txt_Gen.Name = "Txt_Gen"
        Me.Txt_Gen.ReadOnly = True
        Me.Txt_Gen.Size = New System.Drawing.Size(25, 22)
        Me.Txt_Gen.TabIndex = 2
        Me.Txt_Gen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Country
        '
        Me.Txt_Country.BackColor = System.Drawing.Color.White
        Me.Txt_Country.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Country.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Country.Location = New System.Drawing.Point(8, 204)
        Me.Txt_Country.Name = "Txt_Country"
        Me.Txt_Country.ReadOnly = True
        Me.Txt_Country.Size = New System.Drawing.Size(132, 22)
        Me.Txt_Country.TabIndex = 3
        Me.Txt_Country.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Locat
        '
        Me.Txt_Locat.BackColor = System.Drawing.Color.White
        Me.Txt_Locat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Locat.Location = New System.Drawing.Point(153, 204)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.ReadOnly = True
        Me.Txt_Locat.Size = New System.Drawing.Size(101, 22)
        Me.Txt_Locat.TabIndex = 4
        Me.Txt_Locat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ema
        '
        Me.Txt_Ema.BackColor = System.Drawing.Color.White
        Me.Txt_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema.Location = New System.Drawing.Point(266, 204)
        Me.Txt_Ema.Name = "Txt_Ema"
        Me.Txt_Ema.ReadOnly = True
        Me.Txt_Ema.Size = New System.Drawing.Size(139, 22)
        Me.Txt_Ema.TabIndex = 5
        Me.Txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Clea
        '
        Me.Btn_Clea.Enabled = False
        Me.Btn_Clea.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clea.Location = New System.Drawing.Point(149, 247)
        Me.Btn_Clea.Name = "Btn_Clea"
        Me.Btn_Clea.Size = New System.Drawing.Size(59, 23)
        Me.Btn_Clea.TabIndex = 202
        Me.Btn_Clea.Text = "Pulisci"
        Me.Btn_Clea.UseVisualStyleBackColor = True
        '
        'Frm_Regist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 276)
        Me.Controls.Add(Me.Btn_Clea)
        Me.Controls.Add(Me.Txt_Ema)
        Me.Controls.Add(Me.Txt_Locat)
        Me.Controls.Add(Me.Txt_Country)
        Me.Controls.Add(Me.Txt_Gen)
        Me.Controls.Add(Me.Txt_Oper)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Pic_Te)
        Me.Controls.Add(Me.Pic_Sp)
        Me.Controls.Add(Me.Pic_Fr)
        Me.Controls.Add(Me.Pic_En)
        Me.Controls.Add(Me.Pic_It)
        Me.Controls.Add(Me.Lbl_D)
        Me.Controls.Add(Me.Btn_Mod)
        Me.Controls.Add(Me.Lbl_Data)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lbl_Op)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Reg)
        Me.Controls.Add(Me.Lbl_Call_R)
        Me.Controls.Add(Me.Btn_Exi)
        Me.Controls.Add(Me.lbl_Reg_Avv)
        Me.Controls.Add(Me.lbl_Call)
        Me.Controls.Add(Me.txt_Find)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Regist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrazione"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pic_It, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_En, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Fr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Te, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents lbl_Call As System.Windows.Forms.Label
    Friend WithEvents txt_Find As System.Windows.Forms.TextBox
    Friend WithEvents btn_Find As System.Windows.Forms.Button
    Friend WithEvents lbl_Reg_Avv As System.Windows.Forms.Label
    Friend WithEvents Btn_Exi As System.Windows.Forms.Button
    Friend WithEvents Lbl_Call_R As System.Windows.Forms.Label
    Friend WithEvents Btn_Reg As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rdb_Ted As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Esp As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Fra As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Eng As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Ita As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Op As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Data As System.Windows.Forms.Label
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Btn_Mod As System.Windows.Forms.Button
    Friend WithEvents Lbl_D As System.Windows.Forms.Label
    Friend WithEvents Pic_It As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_En As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Sp As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Te As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Oper As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gen As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Country As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Locat As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Clea As System.Windows.Forms.Button
End Class
