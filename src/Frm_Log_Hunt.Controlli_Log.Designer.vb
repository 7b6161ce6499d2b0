Partial Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tim_Log_W As System.Windows.Forms.Timer
    Friend WithEvents btn_Sav_Hu As System.Windows.Forms.Button
    Friend WithEvents lbl_Ti_H As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Find_Hu As System.Windows.Forms.Button
    Friend WithEvents btn_Clea_Hu As System.Windows.Forms.Button
    Friend WithEvents btn_Modif_Hu As System.Windows.Forms.Button
    Friend WithEvents txt_Cerc_Hu As System.Windows.Forms.TextBox
    Friend WithEvents btn_Exit_Hu As System.Windows.Forms.Button
    Friend WithEvents btn_Vedi_Hu As System.Windows.Forms.Button
    Friend WithEvents btn_Del_Hu As System.Windows.Forms.Button
    Friend WithEvents lbl_Time As System.Windows.Forms.Label
    Friend WithEvents Btn_Date_H As System.Windows.Forms.Button
    Friend WithEvents btn_Qrg As System.Windows.Forms.Button
    Friend WithEvents lbl_Mh As System.Windows.Forms.Label
    Friend WithEvents Txt_Qrg_K As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Avv_Hu As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mo As System.Windows.Forms.Label
    Friend WithEvents lbl_Ba As System.Windows.Forms.Label
    Friend WithEvents Dgv_Log_H As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_An As System.Windows.Forms.Label
    Friend WithEvents lbl_Prog_Hu As System.Windows.Forms.Label
    Friend WithEvents lbl_ann_Hu As System.Windows.Forms.Label
    Friend WithEvents cmb_Mod_Hu As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Band_Hu As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Pun_Hu As System.Windows.Forms.Label
    Friend WithEvents txt_Ope_Hu As System.Windows.Forms.TextBox
    Friend WithEvents txt_Comm_Hu As System.Windows.Forms.TextBox
    Friend WithEvents txt_Oy_Hu As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Ti_pun As System.Windows.Forms.Label
    Friend WithEvents txt_Prog_ric_Hu As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Score_Hu As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Coll_Hu As System.Windows.Forms.Label
    Friend WithEvents lbl_Con As System.Windows.Forms.Label
    Friend WithEvents lbl_Com_Tit_Hu As System.Windows.Forms.Label
    Friend WithEvents lbl_Scor_Hu As System.Windows.Forms.Label
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents dtp_Data As System.Windows.Forms.DateTimePicker
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsm_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Esci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Uti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tsm_Back As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tsm_Sugg_Call As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Guida As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Inf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_Fr As System.Windows.Forms.Label

End Class
