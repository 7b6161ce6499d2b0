Partial Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Log_Hunt))
        Me.Tim_Log_W = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Sav_Hu = New System.Windows.Forms.Button()
        Me.lbl_Ti_H = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_Find_Hu = New System.Windows.Forms.Button()
        Me.btn_Clea_Hu = New System.Windows.Forms.Button()
        Me.btn_Modif_Hu = New System.Windows.Forms.Button()
        Me.txt_Cerc_Hu = New System.Windows.Forms.TextBox()
        Me.btn_Exit_Hu = New System.Windows.Forms.Button()
        Me.btn_Vedi_Hu = New System.Windows.Forms.Button()
        Me.btn_Del_Hu = New System.Windows.Forms.Button()
        Me.lbl_Time = New System.Windows.Forms.Label()
        Me.Btn_Date_H = New System.Windows.Forms.Button()
        Me.btn_Qrg = New System.Windows.Forms.Button()
        Me.lbl_Mh = New System.Windows.Forms.Label()
        Me.Txt_Qrg_K = New System.Windows.Forms.TextBox()
        Me.lbl_Avv_Hu = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_Mo = New System.Windows.Forms.Label()
        Me.lbl_Ba = New System.Windows.Forms.Label()
        Me.Dgv_Log_H = New System.Windows.Forms.DataGridView()
        Me.lbl_An = New System.Windows.Forms.Label()
        Me.lbl_Prog_Hu = New System.Windows.Forms.Label()
        Me.lbl_ann_Hu = New System.Windows.Forms.Label()
        Me.cmb_Mod_Hu = New System.Windows.Forms.ComboBox()
        Me.cmb_Band_Hu = New System.Windows.Forms.ComboBox()
        Me.lbl_Pun_Hu = New System.Windows.Forms.Label()
        Me.txt_Ope_Hu = New System.Windows.Forms.TextBox()
        Me.txt_Comm_Hu = New System.Windows.Forms.TextBox()
        Me.txt_Oy_Hu = New System.Windows.Forms.TextBox()
        Me.lbl_Ti_pun = New System.Windows.Forms.Label()
        Me.txt_Prog_ric_Hu = New System.Windows.Forms.TextBox()
        Me.lbl_Score_Hu = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_Coll_Hu = New System.Windows.Forms.Label()
        Me.lbl_Con = New System.Windows.Forms.Label()
        Me.lbl_Com_Tit_Hu = New System.Windows.Forms.Label()
        Me.lbl_Scor_Hu = New System.Windows.Forms.Label()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.dtp_Data = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsm_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Uti = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Back = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Sugg_Call = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Guida_Ind = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Inf = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Rules = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Fr = New System.Windows.Forms.Label()
        Me.Btn_Date_M = New System.Windows.Forms.Button()
        Me.Pan_Time_C = New System.Windows.Forms.Panel()
        Me.Lbl_H_L = New System.Windows.Forms.Label()
        Me.Lbl_M_L = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_S_L = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Dgv_Time_M = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgv_Time_H = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pic_Hu = New System.Windows.Forms.PictureBox()
        Me.Pic_At = New System.Windows.Forms.PictureBox()
        Me.Dgv_Time_S = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_D = New System.Windows.Forms.Label()
        Me.Lbl_Day = New System.Windows.Forms.Label()
        Me.Txt_Stat = New System.Windows.Forms.TextBox()
        Me.Txt_Cou_Hu = New System.Windows.Forms.TextBox()
        Me.lbl_No = New System.Windows.Forms.Label()
        Me.Txt_Note = New System.Windows.Forms.TextBox()
        Me.Txt_Fl = New System.Windows.Forms.TextBox()
        Me.Txt_Loc_Hu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_Pro = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Cit = New System.Windows.Forms.TextBox()
        Me.Txt_Qth = New System.Windows.Forms.TextBox()
        Me.Lbl_Tip_Class = New System.Windows.Forms.Label()
        Me.Lbl_Ema = New System.Windows.Forms.Label()
        Me.Lbl_Cap = New System.Windows.Forms.Label()
        Me.Txt_Pv_Re = New System.Windows.Forms.TextBox()
        Me.Btn_Ann = New System.Windows.Forms.Button()
        Me.Lbl_Prg_YN = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_Cod_St = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Dgv_Log_Hu_W = New System.Windows.Forms.DataGridView()
        Me.sts_Log = New System.Windows.Forms.StatusStrip()
        Me.Sts_Sp_01 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Qrg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Q_Val = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Tcl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Clt_Des = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Sp_03 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Sp_02 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Sp_05 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Btn_J_Ok = New System.Windows.Forms.Button()
        CType(Me.Dgv_Log_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Time_C.SuspendLayout()
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Hu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_At, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Log_Hu_W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sts_Log.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tim_Log_W
        '
        Me.Tim_Log_W.Interval = 10000
        '
        'btn_Sav_Hu
        '
        Me.btn_Sav_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Sav_Hu.Enabled = False
        Me.btn_Sav_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav_Hu.Location = New System.Drawing.Point(481, 461)
        Me.btn_Sav_Hu.Name = "btn_Sav_Hu"
        Me.btn_Sav_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Sav_Hu.TabIndex = 13
        Me.btn_Sav_Hu.Text = "Salva"
        Me.btn_Sav_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav_Hu.UseVisualStyleBackColor = False
        '
        'lbl_Ti_H
        '
        Me.lbl_Ti_H.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ti_H.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ti_H.ForeColor = System.Drawing.Color.Red
        Me.lbl_Ti_H.Location = New System.Drawing.Point(79, 27)
        Me.lbl_Ti_H.Name = "lbl_Ti_H"
        Me.lbl_Ti_H.Size = New System.Drawing.Size(549, 39)
        Me.lbl_Ti_H.TabIndex = 137
        Me.lbl_Ti_H.Text = "Log di:"
        Me.lbl_Ti_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(57, 461)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 16)
        Me.Label8.TabIndex = 138
        Me.Label8.Text = "Call"
        '
        'btn_Find_Hu
        '
        Me.btn_Find_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Find_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Find_Hu.Location = New System.Drawing.Point(151, 480)
        Me.btn_Find_Hu.Name = "btn_Find_Hu"
        Me.btn_Find_Hu.Size = New System.Drawing.Size(30, 30)
        Me.btn_Find_Hu.TabIndex = 1
        Me.btn_Find_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_Hu.UseVisualStyleBackColor = False
        '
        'btn_Clea_Hu
        '
        Me.btn_Clea_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Clea_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea_Hu.Location = New System.Drawing.Point(591, 461)
        Me.btn_Clea_Hu.Name = "btn_Clea_Hu"
        Me.btn_Clea_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Clea_Hu.TabIndex = 12
        Me.btn_Clea_Hu.Text = "Clear"
        Me.btn_Clea_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clea_Hu.UseVisualStyleBackColor = False
        '
        'btn_Modif_Hu
        '
        Me.btn_Modif_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Modif_Hu.Enabled = False
        Me.btn_Modif_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Modif_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Modif_Hu.Location = New System.Drawing.Point(536, 461)
        Me.btn_Modif_Hu.Name = "btn_Modif_Hu"
        Me.btn_Modif_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Modif_Hu.TabIndex = 14
        Me.btn_Modif_Hu.Text = "Modif."
        Me.btn_Modif_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Modif_Hu.UseVisualStyleBackColor = False
        '
        'txt_Cerc_Hu
        '
        Me.txt_Cerc_Hu.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cerc_Hu.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cerc_Hu.Location = New System.Drawing.Point(13, 480)
        Me.txt_Cerc_Hu.Name = "txt_Cerc_Hu"
        Me.txt_Cerc_Hu.Size = New System.Drawing.Size(130, 29)
        Me.txt_Cerc_Hu.TabIndex = 0
        Me.txt_Cerc_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Exit_Hu
        '
        Me.btn_Exit_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Exit_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exit_Hu.Location = New System.Drawing.Point(646, 461)
        Me.btn_Exit_Hu.Name = "btn_Exit_Hu"
        Me.btn_Exit_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Exit_Hu.TabIndex = 18
        Me.btn_Exit_Hu.Text = "Uscita"
        Me.btn_Exit_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exit_Hu.UseVisualStyleBackColor = False
        '
        'btn_Vedi_Hu
        '
        Me.btn_Vedi_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Vedi_Hu.Enabled = False
        Me.btn_Vedi_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Vedi_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Vedi_Hu.Location = New System.Drawing.Point(316, 461)
        Me.btn_Vedi_Hu.Name = "btn_Vedi_Hu"
        Me.btn_Vedi_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Vedi_Hu.TabIndex = 17
        Me.btn_Vedi_Hu.Text = "Qso"
        Me.btn_Vedi_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Vedi_Hu.UseVisualStyleBackColor = False
        '
        'btn_Del_Hu
        '
        Me.btn_Del_Hu.BackColor = System.Drawing.Color.White
        Me.btn_Del_Hu.Enabled = False
        Me.btn_Del_Hu.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Del_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Del_Hu.Location = New System.Drawing.Point(425, 462)
        Me.btn_Del_Hu.Name = "btn_Del_Hu"
        Me.btn_Del_Hu.Size = New System.Drawing.Size(51, 51)
        Me.btn_Del_Hu.TabIndex = 15
        Me.btn_Del_Hu.Text = "Elimina"
        Me.btn_Del_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Del_Hu.UseVisualStyleBackColor = False
        '
        'lbl_Time
        '
        Me.lbl_Time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Time.Location = New System.Drawing.Point(400, 329)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(201, 16)
        Me.lbl_Time.TabIndex = 185
        Me.lbl_Time.Text = "Date and Time Utc"
        Me.lbl_Time.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Date_H
        '
        Me.Btn_Date_H.BackColor = System.Drawing.Color.Lime
        Me.Btn_Date_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Date_H.Location = New System.Drawing.Point(499, 346)
        Me.Btn_Date_H.Name = "Btn_Date_H"
        Me.Btn_Date_H.Size = New System.Drawing.Size(25, 23)
        Me.Btn_Date_H.TabIndex = 184
        Me.Btn_Date_H.Text = "A"
        Me.Btn_Date_H.UseVisualStyleBackColor = False
        '
        'btn_Qrg
        '
        Me.btn_Qrg.BackColor = System.Drawing.Color.Lime
        Me.btn_Qrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Qrg.Location = New System.Drawing.Point(316, 263)
        Me.btn_Qrg.Name = "btn_Qrg"
        Me.btn_Qrg.Size = New System.Drawing.Size(20, 23)
        Me.btn_Qrg.TabIndex = 10
        Me.btn_Qrg.Text = "F"
        Me.btn_Qrg.UseVisualStyleBackColor = False
        '
        'lbl_Mh
        '
        Me.lbl_Mh.BackColor = System.Drawing.Color.White
        Me.lbl_Mh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Mh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mh.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mh.Location = New System.Drawing.Point(223, 263)
        Me.lbl_Mh.Name = "lbl_Mh"
        Me.lbl_Mh.Size = New System.Drawing.Size(41, 22)
        Me.lbl_Mh.TabIndex = 1
        Me.lbl_Mh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_Qrg_K
        '
        Me.Txt_Qrg_K.BackColor = System.Drawing.Color.White
        Me.Txt_Qrg_K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Qrg_K.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Qrg_K.Location = New System.Drawing.Point(265, 263)
        Me.Txt_Qrg_K.Name = "Txt_Qrg_K"
        Me.Txt_Qrg_K.ReadOnly = True
        Me.Txt_Qrg_K.Size = New System.Drawing.Size(51, 22)
        Me.Txt_Qrg_K.TabIndex = 9
        '
        'lbl_Avv_Hu
        '
        Me.lbl_Avv_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Hu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Hu.Location = New System.Drawing.Point(7, 422)
        Me.lbl_Avv_Hu.Name = "lbl_Avv_Hu"
        Me.lbl_Avv_Hu.Size = New System.Drawing.Size(690, 31)
        Me.lbl_Avv_Hu.TabIndex = 174
        Me.lbl_Avv_Hu.Text = "Avvisi"
        Me.lbl_Avv_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(466, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 172
        Me.Label13.Text = "Country"
        '
        'lbl_Mo
        '
        Me.lbl_Mo.AutoSize = True
        Me.lbl_Mo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mo.Location = New System.Drawing.Point(157, 249)
        Me.lbl_Mo.Name = "lbl_Mo"
        Me.lbl_Mo.Size = New System.Drawing.Size(38, 13)
        Me.lbl_Mo.TabIndex = 171
        Me.lbl_Mo.Text = "Mode"
        '
        'lbl_Ba
        '
        Me.lbl_Ba.AutoSize = True
        Me.lbl_Ba.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ba.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ba.Location = New System.Drawing.Point(88, 248)
        Me.lbl_Ba.Name = "lbl_Ba"
        Me.lbl_Ba.Size = New System.Drawing.Size(36, 13)
        Me.lbl_Ba.TabIndex = 170
        Me.lbl_Ba.Text = "Band"
        '
        'Dgv_Log_H
        '
        Me.Dgv_Log_H.AllowUserToAddRows = False
        Me.Dgv_Log_H.AllowUserToDeleteRows = False
        Me.Dgv_Log_H.AllowUserToResizeColumns = False
        Me.Dgv_Log_H.AllowUserToResizeRows = False
        Me.Dgv_Log_H.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Log_H.Location = New System.Drawing.Point(7, 69)
        Me.Dgv_Log_H.MultiSelect = False
        Me.Dgv_Log_H.Name = "Dgv_Log_H"
        Me.Dgv_Log_H.ReadOnly = True
        Me.Dgv_Log_H.RowHeadersWidth = 25
        Me.Dgv_Log_H.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Log_H.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Log_H.Size = New System.Drawing.Size(690, 173)
        Me.Dgv_Log_H.TabIndex = 147
        '
        'lbl_An
        '
        Me.lbl_An.AutoSize = True
        Me.lbl_An.BackColor = System.Drawing.Color.Transparent
        Me.lbl_An.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_An.Location = New System.Drawing.Point(659, 371)
        Me.lbl_An.Name = "lbl_An"
        Me.lbl_An.Size = New System.Drawing.Size(39, 13)
        Me.lbl_An.TabIndex = 167
        Me.lbl_An.Text = "Annul"
        '
        'lbl_Prog_Hu
        '
        Me.lbl_Prog_Hu.AutoSize = True
        Me.lbl_Prog_Hu.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prog_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog_Hu.Location = New System.Drawing.Point(4, 370)
        Me.lbl_Prog_Hu.Name = "lbl_Prog_Hu"
        Me.lbl_Prog_Hu.Size = New System.Drawing.Size(73, 13)
        Me.lbl_Prog_Hu.TabIndex = 148
        Me.lbl_Prog_Hu.Text = "Progressivo"
        '
        'lbl_ann_Hu
        '
        Me.lbl_ann_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_ann_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ann_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ann_Hu.ForeColor = System.Drawing.Color.Red
        Me.lbl_ann_Hu.Location = New System.Drawing.Point(659, 386)
        Me.lbl_ann_Hu.Name = "lbl_ann_Hu"
        Me.lbl_ann_Hu.Size = New System.Drawing.Size(38, 20)
        Me.lbl_ann_Hu.TabIndex = 166
        Me.lbl_ann_Hu.Text = "0"
        Me.lbl_ann_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Mod_Hu
        '
        Me.cmb_Mod_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod_Hu.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod_Hu.FormattingEnabled = True
        Me.cmb_Mod_Hu.Location = New System.Drawing.Point(144, 263)
        Me.cmb_Mod_Hu.Name = "cmb_Mod_Hu"
        Me.cmb_Mod_Hu.Size = New System.Drawing.Size(68, 24)
        Me.cmb_Mod_Hu.TabIndex = 8
        Me.cmb_Mod_Hu.Text = "Mode"
        '
        'cmb_Band_Hu
        '
        Me.cmb_Band_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Band_Hu.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Band_Hu.FormattingEnabled = True
        Me.cmb_Band_Hu.Location = New System.Drawing.Point(70, 263)
        Me.cmb_Band_Hu.Name = "cmb_Band_Hu"
        Me.cmb_Band_Hu.Size = New System.Drawing.Size(68, 24)
        Me.cmb_Band_Hu.TabIndex = 7
        Me.cmb_Band_Hu.Text = "Band"
        '
        'lbl_Pun_Hu
        '
        Me.lbl_Pun_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Pun_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pun_Hu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pun_Hu.ForeColor = System.Drawing.Color.Red
        Me.lbl_Pun_Hu.Location = New System.Drawing.Point(395, 263)
        Me.lbl_Pun_Hu.Name = "lbl_Pun_Hu"
        Me.lbl_Pun_Hu.Size = New System.Drawing.Size(38, 20)
        Me.lbl_Pun_Hu.TabIndex = 151
        Me.lbl_Pun_Hu.Text = "0"
        Me.lbl_Pun_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Ope_Hu
        '
        Me.txt_Ope_Hu.BackColor = System.Drawing.Color.White
        Me.txt_Ope_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope_Hu.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope_Hu.Location = New System.Drawing.Point(70, 386)
        Me.txt_Ope_Hu.Name = "txt_Ope_Hu"
        Me.txt_Ope_Hu.ReadOnly = True
        Me.txt_Ope_Hu.Size = New System.Drawing.Size(169, 22)
        Me.txt_Ope_Hu.TabIndex = 2
        Me.txt_Ope_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Comm_Hu
        '
        Me.txt_Comm_Hu.BackColor = System.Drawing.Color.White
        Me.txt_Comm_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Comm_Hu.ForeColor = System.Drawing.Color.Blue
        Me.txt_Comm_Hu.Location = New System.Drawing.Point(7, 344)
        Me.txt_Comm_Hu.Name = "txt_Comm_Hu"
        Me.txt_Comm_Hu.ReadOnly = True
        Me.txt_Comm_Hu.Size = New System.Drawing.Size(388, 22)
        Me.txt_Comm_Hu.TabIndex = 5
        Me.txt_Comm_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oy_Hu
        '
        Me.txt_Oy_Hu.BackColor = System.Drawing.Color.White
        Me.txt_Oy_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oy_Hu.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oy_Hu.Location = New System.Drawing.Point(244, 386)
        Me.txt_Oy_Hu.Name = "txt_Oy_Hu"
        Me.txt_Oy_Hu.ReadOnly = True
        Me.txt_Oy_Hu.Size = New System.Drawing.Size(37, 22)
        Me.txt_Oy_Hu.TabIndex = 3
        Me.txt_Oy_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Ti_pun
        '
        Me.lbl_Ti_pun.AutoSize = True
        Me.lbl_Ti_pun.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ti_pun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ti_pun.Location = New System.Drawing.Point(396, 248)
        Me.lbl_Ti_pun.Name = "lbl_Ti_pun"
        Me.lbl_Ti_pun.Size = New System.Drawing.Size(36, 13)
        Me.lbl_Ti_pun.TabIndex = 163
        Me.lbl_Ti_pun.Text = "Punti"
        '
        'txt_Prog_ric_Hu
        '
        Me.txt_Prog_ric_Hu.BackColor = System.Drawing.Color.White
        Me.txt_Prog_ric_Hu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prog_ric_Hu.ForeColor = System.Drawing.Color.Red
        Me.txt_Prog_ric_Hu.Location = New System.Drawing.Point(7, 385)
        Me.txt_Prog_ric_Hu.Name = "txt_Prog_ric_Hu"
        Me.txt_Prog_ric_Hu.ReadOnly = True
        Me.txt_Prog_ric_Hu.Size = New System.Drawing.Size(57, 26)
        Me.txt_Prog_ric_Hu.TabIndex = 11
        Me.txt_Prog_ric_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Score_Hu
        '
        Me.lbl_Score_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Score_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Score_Hu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Score_Hu.ForeColor = System.Drawing.Color.Red
        Me.lbl_Score_Hu.Location = New System.Drawing.Point(605, 262)
        Me.lbl_Score_Hu.Name = "lbl_Score_Hu"
        Me.lbl_Score_Hu.Size = New System.Drawing.Size(47, 20)
        Me.lbl_Score_Hu.TabIndex = 155
        Me.lbl_Score_Hu.Text = "0"
        Me.lbl_Score_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(250, 370)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "O Y"
        '
        'lbl_Coll_Hu
        '
        Me.lbl_Coll_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Coll_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Coll_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coll_Hu.ForeColor = System.Drawing.Color.Red
        Me.lbl_Coll_Hu.Location = New System.Drawing.Point(561, 262)
        Me.lbl_Coll_Hu.Name = "lbl_Coll_Hu"
        Me.lbl_Coll_Hu.Size = New System.Drawing.Size(38, 20)
        Me.lbl_Coll_Hu.TabIndex = 156
        Me.lbl_Coll_Hu.Text = "0"
        Me.lbl_Coll_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Con
        '
        Me.lbl_Con.AutoSize = True
        Me.lbl_Con.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Con.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Con.Location = New System.Drawing.Point(565, 247)
        Me.lbl_Con.Name = "lbl_Con"
        Me.lbl_Con.Size = New System.Drawing.Size(29, 13)
        Me.lbl_Con.TabIndex = 157
        Me.lbl_Con.Text = "Qso"
        '
        'lbl_Com_Tit_Hu
        '
        Me.lbl_Com_Tit_Hu.AutoSize = True
        Me.lbl_Com_Tit_Hu.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Com_Tit_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Com_Tit_Hu.Location = New System.Drawing.Point(182, 329)
        Me.lbl_Com_Tit_Hu.Name = "lbl_Com_Tit_Hu"
        Me.lbl_Com_Tit_Hu.Size = New System.Drawing.Size(65, 13)
        Me.lbl_Com_Tit_Hu.TabIndex = 160
        Me.lbl_Com_Tit_Hu.Text = "Commento"
        '
        'lbl_Scor_Hu
        '
        Me.lbl_Scor_Hu.AutoSize = True
        Me.lbl_Scor_Hu.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Scor_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Scor_Hu.Location = New System.Drawing.Point(608, 247)
        Me.lbl_Scor_Hu.Name = "lbl_Scor_Hu"
        Me.lbl_Scor_Hu.Size = New System.Drawing.Size(40, 13)
        Me.lbl_Scor_Hu.TabIndex = 158
        Me.lbl_Scor_Hu.Text = "Score"
        '
        'lbl_Op
        '
        Me.lbl_Op.AutoSize = True
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(120, 370)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Op.TabIndex = 159
        Me.lbl_Op.Text = "Operatore"
        '
        'dtp_Data
        '
        Me.dtp_Data.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Data.CalendarForeColor = System.Drawing.Color.Red
        Me.dtp_Data.CalendarMonthBackground = System.Drawing.Color.Cyan
        Me.dtp_Data.CalendarTitleForeColor = System.Drawing.Color.Blue
        Me.dtp_Data.CustomFormat = "dd/MM/yyyy"
        Me.dtp_Data.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Data.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Data.Location = New System.Drawing.Point(403, 346)
        Me.dtp_Data.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dtp_Data.Name = "dtp_Data"
        Me.dtp_Data.Size = New System.Drawing.Size(93, 21)
        Me.dtp_Data.TabIndex = 181
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_File, Me.tsm_Uti, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(704, 24)
        Me.MenuStrip1.TabIndex = 560
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsm_File
        '
        Me.tsm_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Esci})
        Me.tsm_File.Name = "tsm_File"
        Me.tsm_File.Size = New System.Drawing.Size(37, 20)
        Me.tsm_File.Text = "File"
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Size = New System.Drawing.Size(106, 22)
        Me.tsm_Esci.Text = "Uscita"
        '
        'tsm_Uti
        '
        Me.tsm_Uti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsm_Back, Me.Tsm_Sugg_Call})
        Me.tsm_Uti.Name = "tsm_Uti"
        Me.tsm_Uti.Size = New System.Drawing.Size(50, 20)
        Me.tsm_Uti.Text = "Utilità"
        '
        'Tsm_Back
        '
        Me.Tsm_Back.Name = "Tsm_Back"
        Me.Tsm_Back.Size = New System.Drawing.Size(151, 22)
        Me.Tsm_Back.Text = "Backup"
        '
        'Tsm_Sugg_Call
        '
        Me.Tsm_Sugg_Call.Name = "Tsm_Sugg_Call"
        Me.Tsm_Sugg_Call.Size = New System.Drawing.Size(151, 22)
        Me.Tsm_Sugg_Call.Text = "Suggerisci Call"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Guida_Ind, Me.tsm_Guida, Me.tsm_Inf, Me.Tsm_Rules})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'tsm_Guida_Ind
        '
        Me.tsm_Guida_Ind.Name = "tsm_Guida_Ind"
        Me.tsm_Guida_Ind.Size = New System.Drawing.Size(145, 22)
        Me.tsm_Guida_Ind.Text = "Guida Indice"
        '
        'tsm_Guida
        '
        Me.tsm_Guida.Name = "tsm_Guida"
        Me.tsm_Guida.Size = New System.Drawing.Size(145, 22)
        Me.tsm_Guida.Text = "Guida"
        '
        'tsm_Inf
        '
        Me.tsm_Inf.Name = "tsm_Inf"
        Me.tsm_Inf.Size = New System.Drawing.Size(145, 22)
        Me.tsm_Inf.Text = "Info"
        '
        'Tsm_Rules
        '
        Me.Tsm_Rules.Name = "Tsm_Rules"
        Me.Tsm_Rules.Size = New System.Drawing.Size(145, 22)
        Me.Tsm_Rules.Text = "Regolamento"
        '
        'lbl_Fr
        '
        Me.lbl_Fr.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fr.Location = New System.Drawing.Point(229, 248)
        Me.lbl_Fr.Name = "lbl_Fr"
        Me.lbl_Fr.Size = New System.Drawing.Size(55, 14)
        Me.lbl_Fr.TabIndex = 180
        Me.lbl_Fr.Text = "Qrg"
        Me.lbl_Fr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Date_M
        '
        Me.Btn_Date_M.BackColor = System.Drawing.Color.Red
        Me.Btn_Date_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Date_M.Location = New System.Drawing.Point(499, 346)
        Me.Btn_Date_M.Name = "Btn_Date_M"
        Me.Btn_Date_M.Size = New System.Drawing.Size(25, 23)
        Me.Btn_Date_M.TabIndex = 791
        Me.Btn_Date_M.Text = "M"
        Me.Btn_Date_M.UseVisualStyleBackColor = False
        Me.Btn_Date_M.Visible = False
        '
        'Pan_Time_C
        '
        Me.Pan_Time_C.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Time_C.Controls.Add(Me.Lbl_H_L)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_M_L)
        Me.Pan_Time_C.Controls.Add(Me.Label1)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_S_L)
        Me.Pan_Time_C.Controls.Add(Me.Label2)
        Me.Pan_Time_C.Location = New System.Drawing.Point(529, 341)
        Me.Pan_Time_C.Name = "Pan_Time_C"
        Me.Pan_Time_C.Size = New System.Drawing.Size(117, 29)
        Me.Pan_Time_C.TabIndex = 792
        '
        'Lbl_H_L
        '
        Me.Lbl_H_L.BackColor = System.Drawing.Color.White
        Me.Lbl_H_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_H_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_H_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_H_L.Location = New System.Drawing.Point(5, 6)
        Me.Lbl_H_L.Name = "Lbl_H_L"
        Me.Lbl_H_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_H_L.TabIndex = 188
        Me.Lbl_H_L.Text = "h"
        Me.Lbl_H_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_M_L
        '
        Me.Lbl_M_L.BackColor = System.Drawing.Color.White
        Me.Lbl_M_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_M_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_M_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_M_L.Location = New System.Drawing.Point(40, 6)
        Me.Lbl_M_L.Name = "Lbl_M_L"
        Me.Lbl_M_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_M_L.TabIndex = 202
        Me.Lbl_M_L.Text = "m"
        Me.Lbl_M_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 20)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = ":"
        '
        'Lbl_S_L
        '
        Me.Lbl_S_L.BackColor = System.Drawing.Color.White
        Me.Lbl_S_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_S_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_S_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_S_L.Location = New System.Drawing.Point(83, 6)
        Me.Lbl_S_L.Name = "Lbl_S_L"
        Me.Lbl_S_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_S_L.TabIndex = 203
        Me.Lbl_S_L.Text = "s"
        Me.Lbl_S_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 20)
        Me.Label2.TabIndex = 204
        Me.Label2.Text = ":"
        '
        'Dgv_Time_M
        '
        Me.Dgv_Time_M.AllowUserToAddRows = False
        Me.Dgv_Time_M.AllowUserToDeleteRows = False
        Me.Dgv_Time_M.AllowUserToResizeColumns = False
        Me.Dgv_Time_M.AllowUserToResizeRows = False
        Me.Dgv_Time_M.ColumnHeadersHeight = 20
        Me.Dgv_Time_M.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_M.ColumnHeadersVisible = False
        Me.Dgv_Time_M.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.Dgv_Time_M.Location = New System.Drawing.Point(451, 70)
        Me.Dgv_Time_M.MultiSelect = False
        Me.Dgv_Time_M.Name = "Dgv_Time_M"
        Me.Dgv_Time_M.ReadOnly = True
        Me.Dgv_Time_M.RowHeadersVisible = False
        Me.Dgv_Time_M.RowHeadersWidth = 25
        Me.Dgv_Time_M.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_M.RowTemplate.Height = 14
        Me.Dgv_Time_M.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_M.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_M.Size = New System.Drawing.Size(119, 170)
        Me.Dgv_Time_M.TabIndex = 794
        Me.Dgv_Time_M.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "m1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 25
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "m2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 25
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 25
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "m4"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 25
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "m5"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 25
        '
        'Dgv_Time_H
        '
        Me.Dgv_Time_H.AllowUserToAddRows = False
        Me.Dgv_Time_H.AllowUserToDeleteRows = False
        Me.Dgv_Time_H.AllowUserToResizeColumns = False
        Me.Dgv_Time_H.AllowUserToResizeRows = False
        Me.Dgv_Time_H.ColumnHeadersHeight = 20
        Me.Dgv_Time_H.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_H.ColumnHeadersVisible = False
        Me.Dgv_Time_H.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.Dgv_Time_H.Location = New System.Drawing.Point(334, 72)
        Me.Dgv_Time_H.MultiSelect = False
        Me.Dgv_Time_H.Name = "Dgv_Time_H"
        Me.Dgv_Time_H.ReadOnly = True
        Me.Dgv_Time_H.RowHeadersVisible = False
        Me.Dgv_Time_H.RowHeadersWidth = 25
        Me.Dgv_Time_H.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_H.RowTemplate.Height = 14
        Me.Dgv_Time_H.RowTemplate.ReadOnly = True
        Me.Dgv_Time_H.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv_Time_H.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_H.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_H.Size = New System.Drawing.Size(48, 170)
        Me.Dgv_Time_H.TabIndex = 793
        Me.Dgv_Time_H.Visible = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "h0"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 25
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "h1"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 25
        '
        'Pic_Hu
        '
        Me.Pic_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Hu.Location = New System.Drawing.Point(629, 27)
        Me.Pic_Hu.Name = "Pic_Hu"
        Me.Pic_Hu.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Hu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Hu.TabIndex = 797
        Me.Pic_Hu.TabStop = False
        '
        'Pic_At
        '
        Me.Pic_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_At.Location = New System.Drawing.Point(7, 28)
        Me.Pic_At.Name = "Pic_At"
        Me.Pic_At.Size = New System.Drawing.Size(68, 37)
        Me.Pic_At.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_At.TabIndex = 796
        Me.Pic_At.TabStop = False
        '
        'Dgv_Time_S
        '
        Me.Dgv_Time_S.AllowUserToAddRows = False
        Me.Dgv_Time_S.AllowUserToDeleteRows = False
        Me.Dgv_Time_S.AllowUserToResizeColumns = False
        Me.Dgv_Time_S.AllowUserToResizeRows = False
        Me.Dgv_Time_S.ColumnHeadersHeight = 20
        Me.Dgv_Time_S.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_S.ColumnHeadersVisible = False
        Me.Dgv_Time_S.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.Dgv_Time_S.Location = New System.Drawing.Point(145, 70)
        Me.Dgv_Time_S.MultiSelect = False
        Me.Dgv_Time_S.Name = "Dgv_Time_S"
        Me.Dgv_Time_S.ReadOnly = True
        Me.Dgv_Time_S.RowHeadersVisible = False
        Me.Dgv_Time_S.RowHeadersWidth = 25
        Me.Dgv_Time_S.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_S.RowTemplate.Height = 14
        Me.Dgv_Time_S.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_S.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_S.Size = New System.Drawing.Size(119, 170)
        Me.Dgv_Time_S.TabIndex = 798
        Me.Dgv_Time_S.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "m1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "m2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 25
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 25
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "m4"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 25
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "m5"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 25
        '
        'Lbl_D
        '
        Me.Lbl_D.AutoSize = True
        Me.Lbl_D.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl_D.Location = New System.Drawing.Point(656, 329)
        Me.Lbl_D.Name = "Lbl_D"
        Me.Lbl_D.Size = New System.Drawing.Size(44, 13)
        Me.Lbl_D.TabIndex = 800
        Me.Lbl_D.Text = "Giorno"
        '
        'Lbl_Day
        '
        Me.Lbl_Day.BackColor = System.Drawing.Color.White
        Me.Lbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Day.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Day.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Day.Location = New System.Drawing.Point(653, 345)
        Me.Lbl_Day.Name = "Lbl_Day"
        Me.Lbl_Day.Size = New System.Drawing.Size(44, 22)
        Me.Lbl_Day.TabIndex = 799
        Me.Lbl_Day.Text = "0"
        Me.Lbl_Day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_Stat
        '
        Me.Txt_Stat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Stat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Stat.Location = New System.Drawing.Point(288, 474)
        Me.Txt_Stat.Name = "Txt_Stat"
        Me.Txt_Stat.Size = New System.Drawing.Size(10, 22)
        Me.Txt_Stat.TabIndex = 802
        Me.Txt_Stat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Stat.Visible = False
        '
        'Txt_Cou_Hu
        '
        Me.Txt_Cou_Hu.BackColor = System.Drawing.Color.White
        Me.Txt_Cou_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Cou_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Cou_Hu.Location = New System.Drawing.Point(388, 386)
        Me.Txt_Cou_Hu.Name = "Txt_Cou_Hu"
        Me.Txt_Cou_Hu.ReadOnly = True
        Me.Txt_Cou_Hu.Size = New System.Drawing.Size(200, 22)
        Me.Txt_Cou_Hu.TabIndex = 803
        Me.Txt_Cou_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_No
        '
        Me.lbl_No.AutoSize = True
        Me.lbl_No.BackColor = System.Drawing.Color.Transparent
        Me.lbl_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_No.Location = New System.Drawing.Point(305, 288)
        Me.lbl_No.Name = "lbl_No"
        Me.lbl_No.Size = New System.Drawing.Size(60, 13)
        Me.lbl_No.TabIndex = 175
        Me.lbl_No.Text = "Note Qso"
        '
        'Txt_Note
        '
        Me.Txt_Note.BackColor = System.Drawing.Color.White
        Me.Txt_Note.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Note.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Note.Location = New System.Drawing.Point(7, 304)
        Me.Txt_Note.Name = "Txt_Note"
        Me.Txt_Note.ReadOnly = True
        Me.Txt_Note.Size = New System.Drawing.Size(690, 22)
        Me.Txt_Note.TabIndex = 804
        Me.Txt_Note.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Fl
        '
        Me.Txt_Fl.BackColor = System.Drawing.Color.White
        Me.Txt_Fl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fl.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Fl.Location = New System.Drawing.Point(256, 474)
        Me.Txt_Fl.Name = "Txt_Fl"
        Me.Txt_Fl.ReadOnly = True
        Me.Txt_Fl.Size = New System.Drawing.Size(10, 22)
        Me.Txt_Fl.TabIndex = 805
        Me.Txt_Fl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Fl.Visible = False
        '
        'Txt_Loc_Hu
        '
        Me.Txt_Loc_Hu.BackColor = System.Drawing.Color.White
        Me.Txt_Loc_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc_Hu.Location = New System.Drawing.Point(287, 387)
        Me.Txt_Loc_Hu.Name = "Txt_Loc_Hu"
        Me.Txt_Loc_Hu.ReadOnly = True
        Me.Txt_Loc_Hu.Size = New System.Drawing.Size(95, 22)
        Me.Txt_Loc_Hu.TabIndex = 806
        Me.Txt_Loc_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(306, 371)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 807
        Me.Label3.Text = "Locator"
        '
        'Lbl_Pro
        '
        Me.Lbl_Pro.BackColor = System.Drawing.Color.White
        Me.Lbl_Pro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Pro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pro.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Pro.Location = New System.Drawing.Point(7, 265)
        Me.Lbl_Pro.Name = "Lbl_Pro"
        Me.Lbl_Pro.Size = New System.Drawing.Size(47, 22)
        Me.Lbl_Pro.TabIndex = 808
        Me.Lbl_Pro.Text = "0"
        Me.Lbl_Pro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(9, 249)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 809
        Me.Label5.Text = "Qso N."
        '
        'Lbl_Id
        '
        Me.Lbl_Id.BackColor = System.Drawing.Color.White
        Me.Lbl_Id.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Id.Location = New System.Drawing.Point(657, 262)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(40, 20)
        Me.Lbl_Id.TabIndex = 810
        Me.Lbl_Id.Text = "0"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(667, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 811
        Me.Label6.Text = "Id"
        '
        'Txt_Cit
        '
        Me.Txt_Cit.BackColor = System.Drawing.Color.White
        Me.Txt_Cit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cit.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Cit.Location = New System.Drawing.Point(197, 474)
        Me.Txt_Cit.Name = "Txt_Cit"
        Me.Txt_Cit.ReadOnly = True
        Me.Txt_Cit.Size = New System.Drawing.Size(10, 22)
        Me.Txt_Cit.TabIndex = 812
        Me.Txt_Cit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Cit.Visible = False
        '
        'Txt_Qth
        '
        Me.Txt_Qth.BackColor = System.Drawing.Color.White
        Me.Txt_Qth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Qth.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Qth.Location = New System.Drawing.Point(211, 474)
        Me.Txt_Qth.Name = "Txt_Qth"
        Me.Txt_Qth.ReadOnly = True
        Me.Txt_Qth.Size = New System.Drawing.Size(10, 22)
        Me.Txt_Qth.TabIndex = 813
        Me.Txt_Qth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Qth.Visible = False
        '
        'Lbl_Tip_Class
        '
        Me.Lbl_Tip_Class.BackColor = System.Drawing.Color.White
        Me.Lbl_Tip_Class.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Tip_Class.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tip_Class.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Tip_Class.Location = New System.Drawing.Point(184, 474)
        Me.Lbl_Tip_Class.Name = "Lbl_Tip_Class"
        Me.Lbl_Tip_Class.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Tip_Class.TabIndex = 814
        Me.Lbl_Tip_Class.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Tip_Class.Visible = False
        '
        'Lbl_Ema
        '
        Me.Lbl_Ema.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema.Location = New System.Drawing.Point(225, 474)
        Me.Lbl_Ema.Name = "Lbl_Ema"
        Me.Lbl_Ema.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Ema.TabIndex = 816
        Me.Lbl_Ema.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Ema.Visible = False
        '
        'Lbl_Cap
        '
        Me.Lbl_Cap.BackColor = System.Drawing.Color.White
        Me.Lbl_Cap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cap.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cap.Location = New System.Drawing.Point(241, 474)
        Me.Lbl_Cap.Name = "Lbl_Cap"
        Me.Lbl_Cap.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Cap.TabIndex = 817
        Me.Lbl_Cap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Cap.Visible = False
        '
        'Txt_Pv_Re
        '
        Me.Txt_Pv_Re.BackColor = System.Drawing.Color.White
        Me.Txt_Pv_Re.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pv_Re.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pv_Re.Location = New System.Drawing.Point(272, 474)
        Me.Txt_Pv_Re.Name = "Txt_Pv_Re"
        Me.Txt_Pv_Re.ReadOnly = True
        Me.Txt_Pv_Re.Size = New System.Drawing.Size(10, 22)
        Me.Txt_Pv_Re.TabIndex = 176
        Me.Txt_Pv_Re.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Pv_Re.Visible = False
        '
        'Btn_Ann
        '
        Me.Btn_Ann.BackColor = System.Drawing.Color.White
        Me.Btn_Ann.Enabled = False
        Me.Btn_Ann.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ann.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ann.Location = New System.Drawing.Point(371, 462)
        Me.Btn_Ann.Name = "Btn_Ann"
        Me.Btn_Ann.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Ann.TabIndex = 818
        Me.Btn_Ann.Text = "Annulla"
        Me.Btn_Ann.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Ann.UseVisualStyleBackColor = False
        '
        'Lbl_Prg_YN
        '
        Me.Lbl_Prg_YN.BackColor = System.Drawing.Color.White
        Me.Lbl_Prg_YN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Prg_YN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Prg_YN.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Prg_YN.Location = New System.Drawing.Point(505, 263)
        Me.Lbl_Prg_YN.Name = "Lbl_Prg_YN"
        Me.Lbl_Prg_YN.Size = New System.Drawing.Size(38, 20)
        Me.Lbl_Prg_YN.TabIndex = 819
        Me.Lbl_Prg_YN.Text = "N"
        Me.Lbl_Prg_YN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(497, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 820
        Me.Label7.Text = "Prg. y/n"
        '
        'Lbl_Cod_St
        '
        Me.Lbl_Cod_St.BackColor = System.Drawing.Color.White
        Me.Lbl_Cod_St.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cod_St.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_St.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cod_St.Location = New System.Drawing.Point(447, 263)
        Me.Lbl_Cod_St.Name = "Lbl_Cod_St"
        Me.Lbl_Cod_St.Size = New System.Drawing.Size(38, 20)
        Me.Lbl_Cod_St.TabIndex = 821
        Me.Lbl_Cod_St.Text = "0"
        Me.Lbl_Cod_St.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(439, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 822
        Me.Label10.Text = "A. Code"
        '
        'Dgv_Log_Hu_W
        '
        Me.Dgv_Log_Hu_W.AllowUserToAddRows = False
        Me.Dgv_Log_Hu_W.AllowUserToDeleteRows = False
        Me.Dgv_Log_Hu_W.AllowUserToResizeColumns = False
        Me.Dgv_Log_Hu_W.AllowUserToResizeRows = False
        Me.Dgv_Log_Hu_W.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Log_Hu_W.Location = New System.Drawing.Point(7, 69)
        Me.Dgv_Log_Hu_W.MultiSelect = False
        Me.Dgv_Log_Hu_W.Name = "Dgv_Log_Hu_W"
        Me.Dgv_Log_Hu_W.ReadOnly = True
        Me.Dgv_Log_Hu_W.RowHeadersWidth = 25
        Me.Dgv_Log_Hu_W.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Log_Hu_W.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Log_Hu_W.Size = New System.Drawing.Size(690, 173)
        Me.Dgv_Log_Hu_W.TabIndex = 823
        Me.Dgv_Log_Hu_W.Visible = False
        '
        'sts_Log
        '
        Me.sts_Log.BackColor = System.Drawing.Color.White
        Me.sts_Log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Sp_01, Me.Sts_Qrg, Me.Sts_Q_Val, Me.Sts_Tcl, Me.Sts_Clt_Des, Me.Sts_Sp_03, Me.Sts_Sp_02, Me.Sts_Sp_05, Me.Sts_Time})
        Me.sts_Log.Location = New System.Drawing.Point(0, 516)
        Me.sts_Log.Name = "sts_Log"
        Me.sts_Log.Size = New System.Drawing.Size(704, 22)
        Me.sts_Log.TabIndex = 824
        Me.sts_Log.Text = "StatusStrip1"
        '
        'Sts_Sp_01
        '
        Me.Sts_Sp_01.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Sp_01.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Sp_01.Name = "Sts_Sp_01"
        Me.Sts_Sp_01.Size = New System.Drawing.Size(70, 17)
        Me.Sts_Sp_01.Text = " Log Diretto"
        '
        'Sts_Qrg
        '
        Me.Sts_Qrg.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Qrg.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Qrg.Name = "Sts_Qrg"
        Me.Sts_Qrg.Size = New System.Drawing.Size(73, 17)
        Me.Sts_Qrg.Text = "Limiti Banda"
        '
        'Sts_Q_Val
        '
        Me.Sts_Q_Val.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Q_Val.ForeColor = System.Drawing.Color.Red
        Me.Sts_Q_Val.Name = "Sts_Q_Val"
        Me.Sts_Q_Val.Size = New System.Drawing.Size(38, 17)
        Me.Sts_Q_Val.Text = "3.650"
        '
        'Sts_Tcl
        '
        Me.Sts_Tcl.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Tcl.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Tcl.Name = "Sts_Tcl"
        Me.Sts_Tcl.Size = New System.Drawing.Size(82, 17)
        Me.Sts_Tcl.Text = "Tipo Classifica"
        '
        'Sts_Clt_Des
        '
        Me.Sts_Clt_Des.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Clt_Des.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Clt_Des.Name = "Sts_Clt_Des"
        Me.Sts_Clt_Des.Size = New System.Drawing.Size(345, 17)
        Me.Sts_Clt_Des.Spring = True
        Me.Sts_Clt_Des.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sts_Sp_03
        '
        Me.Sts_Sp_03.AutoSize = False
        Me.Sts_Sp_03.BackColor = System.Drawing.Color.Red
        Me.Sts_Sp_03.Name = "Sts_Sp_03"
        Me.Sts_Sp_03.Size = New System.Drawing.Size(10, 17)
        Me.Sts_Sp_03.Text = "N"
        '
        'Sts_Sp_02
        '
        Me.Sts_Sp_02.Name = "Sts_Sp_02"
        Me.Sts_Sp_02.Size = New System.Drawing.Size(10, 17)
        Me.Sts_Sp_02.Text = " "
        '
        'Sts_Sp_05
        '
        Me.Sts_Sp_05.BackColor = System.Drawing.Color.White
        Me.Sts_Sp_05.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Sp_05.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Sp_05.Name = "Sts_Sp_05"
        Me.Sts_Sp_05.Size = New System.Drawing.Size(27, 17)
        Me.Sts_Sp_05.Text = "Utc"
        '
        'Sts_Time
        '
        Me.Sts_Time.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Time.Name = "Sts_Time"
        Me.Sts_Time.Size = New System.Drawing.Size(34, 17)
        Me.Sts_Time.Text = "Time"
        '
        'Btn_J_Ok
        '
        Me.Btn_J_Ok.BackColor = System.Drawing.Color.Red
        Me.Btn_J_Ok.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Btn_J_Ok.Location = New System.Drawing.Point(347, 261)
        Me.Btn_J_Ok.Name = "Btn_J_Ok"
        Me.Btn_J_Ok.Size = New System.Drawing.Size(43, 23)
        Me.Btn_J_Ok.TabIndex = 825
        Me.Btn_J_Ok.Text = "Jolly"
        Me.Btn_J_Ok.UseVisualStyleBackColor = False
        '
        'Frm_Log_Hunt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 538)
        Me.Controls.Add(Me.Btn_J_Ok)
        Me.Controls.Add(Me.sts_Log)
        Me.Controls.Add(Me.Dgv_Time_S)
        Me.Controls.Add(Me.Dgv_Time_M)
        Me.Controls.Add(Me.Dgv_Time_H)
        Me.Controls.Add(Me.Lbl_Cod_St)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Lbl_Prg_YN)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_Avv_Hu)
        Me.Controls.Add(Me.Lbl_Cap)
        Me.Controls.Add(Me.Lbl_Ema)
        Me.Controls.Add(Me.Lbl_Tip_Class)
        Me.Controls.Add(Me.Txt_Qth)
        Me.Controls.Add(Me.Txt_Cit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_Pro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Loc_Hu)
        Me.Controls.Add(Me.Txt_Fl)
        Me.Controls.Add(Me.Txt_Stat)
        Me.Controls.Add(Me.Pic_Hu)
        Me.Controls.Add(Me.Pic_At)
        Me.Controls.Add(Me.Pan_Time_C)
        Me.Controls.Add(Me.btn_Qrg)
        Me.Controls.Add(Me.lbl_Mh)
        Me.Controls.Add(Me.Txt_Qrg_K)
        Me.Controls.Add(Me.lbl_Time)
        Me.Controls.Add(Me.Txt_Pv_Re)
        Me.Controls.Add(Me.lbl_No)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_Mo)
        Me.Controls.Add(Me.lbl_Ba)
        Me.Controls.Add(Me.lbl_An)
        Me.Controls.Add(Me.lbl_Prog_Hu)
        Me.Controls.Add(Me.lbl_ann_Hu)
        Me.Controls.Add(Me.cmb_Mod_Hu)
        Me.Controls.Add(Me.cmb_Band_Hu)
        Me.Controls.Add(Me.lbl_Pun_Hu)
        Me.Controls.Add(Me.txt_Ope_Hu)
        Me.Controls.Add(Me.txt_Comm_Hu)
        Me.Controls.Add(Me.txt_Oy_Hu)
        Me.Controls.Add(Me.lbl_Ti_pun)
        Me.Controls.Add(Me.txt_Prog_ric_Hu)
        Me.Controls.Add(Me.lbl_Score_Hu)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Coll_Hu)
        Me.Controls.Add(Me.lbl_Con)
        Me.Controls.Add(Me.lbl_Com_Tit_Hu)
        Me.Controls.Add(Me.lbl_Scor_Hu)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Fr)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn_Find_Hu)
        Me.Controls.Add(Me.btn_Clea_Hu)
        Me.Controls.Add(Me.txt_Cerc_Hu)
        Me.Controls.Add(Me.btn_Exit_Hu)
        Me.Controls.Add(Me.Btn_Date_M)
        Me.Controls.Add(Me.dtp_Data)
        Me.Controls.Add(Me.Lbl_D)
        Me.Controls.Add(Me.Lbl_Day)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Note)
        Me.Controls.Add(Me.Txt_Cou_Hu)
        Me.Controls.Add(Me.Lbl_Id)
        Me.Controls.Add(Me.btn_Vedi_Hu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lbl_Ti_H)
        Me.Controls.Add(Me.Dgv_Log_H)
        Me.Controls.Add(Me.Btn_Date_H)
        Me.Controls.Add(Me.btn_Modif_Hu)
        Me.Controls.Add(Me.Btn_Ann)
        Me.Controls.Add(Me.btn_Del_Hu)
        Me.Controls.Add(Me.btn_Sav_Hu)
        Me.Controls.Add(Me.Dgv_Log_Hu_W)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_Log_Hunt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Frm_Log_Hunt"
        CType(Me.Dgv_Log_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Time_C.ResumeLayout(False)
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Hu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_At, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Log_Hu_W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sts_Log.ResumeLayout(False)
        Me.sts_Log.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
