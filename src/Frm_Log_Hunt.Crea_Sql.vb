' Partial code of the hunting-log form: it handles the pop-up time grids, builds the SQL text the
' form runs, stores and restores the form position, and sets button images and localized captions.
' Crea_Sql(n) writes only slot n of the shared X_Sql array, so a caller must run it just before
' using X_Sql(n), as Legge_Pos and Salva_Pos do with slots 10 and 11. Those two share X_Cmd and
' the connection X_Con_Dbl, opening it only when it is closed and leaving it open afterwards. Text
' values are quoted after Sql_Txt doubles their apostrophes, while numeric values are joined in
' unquoted.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    'Gestione Log Hunting

    Private Sub Dgv_Time_H_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellClick
        ' The grid works as a pop-up picker: the clicked cell's value is kept in X_Val_H and shown
        ' in Lbl_H_L, then the grid hides and the time panel comes back.
        X_Val_H = Me.Dgv_Time_H.CurrentCell.Value
        Me.Dgv_Time_H.Visible = False
        Me.Lbl_H_L.Text = X_Val_H
        Me.Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Left empty; all work for a click in this grid is done in the CellClick handler above.
    ''' </summary>
    Private Sub Dgv_Time_H_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellContentClick

    End Sub

    Private Sub Dgv_Time_S_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellClick

        ' Same picker pattern as the hour grid, storing the chosen value in X_Val_S and showing it
        ' in Lbl_S_L.
        X_Val_S = Me.Dgv_Time_S.CurrentCell.Value
        Me.Dgv_Time_S.Visible = False
        Me.Lbl_S_L.Text = X_Val_S
        Me.Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_S_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellContentClick

    End Sub

    ''' <summary>
    ''' Leaving the grid without clicking closes the picker and stores nothing, so the label keeps
    ''' its earlier value.
    ''' </summary>
    Private Sub Dgv_Time_S_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_S.LostFocus
        Me.Dgv_Time_S.Visible = False
        Me.Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Same close-on-focus-loss behaviour as the other time grids.
    ''' </summary>
    Private Sub Dgv_Time_M_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_M.LostFocus
        Me.Dgv_Time_M.Visible = False
        Me.Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the hour picker when it loses focus, without changing X_Val_H.
    ''' </summary>
    Private Sub Dgv_Time_H_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_H.LostFocus
        Me.Dgv_Time_H.Visible = False
        Me.Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Each apostrophe becomes two so the value can sit inside a quoted SQL literal, e.g. L'AQUILA
    ''' becomes L''AQUILA.
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Txt As String) As String
        'Raddoppia gli apici per l'uso nelle stringhe SQL
        Return Replace(X_Txt, "'", "''")
    End Function

    ''' <summary>
    ''' Writes only X_Sql(X_Sc); other slots keep their earlier text. Cases 2 and 17 assign nothing,
    ''' and any value outside 0 to 21 matches no case, so X_Sql is left unchanged.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        'Crea stringhe SQL
        Select Case X_Sc
            Case 0 'Carica Griglia
                X_Sql(0) = "SELECT LOG_QSO_PROG,LOG_QSO_CALL,LOG_QSO_OPER,LOG_QSO_GEN,"
                X_Sql(0) = X_Sql(0) + "LOG_DATE,LOG_T_IN,LOG_BAND,LOG_MODE,LOG_QSO_RST_RX,LOG_QSO_LOCAT,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_COMM,LOG_QSO_YEAR,LOG_QSO_JOLLY,LOG_QSO_POINT,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_ANN,LOG_QSO_FLAG,LOG_QSO_QRG,LOG_QSO_NOTE,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_QTH,LOG_QSO_SPECIAL_DAY,LOG_COUNTRY_QSO,"
                X_Sql(0) = X_Sql(0) + "LOG_STATE,LOG_CITY,LOG_DAY_CODE,ASC_NUM,LOG_QSO_PROG_SEND,ID_Q FROM LOG_HUN "
                ' Restricts the grid to the current log number, year and user callsign.
                X_Sql(0) = X_Sql(0) + "WHERE LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(0) = X_Sql(0) + "AND LOG_QSO_YEAR = " & X_Year & " "
                X_Sql(0) = X_Sql(0) + "AND LOG_CALL_USE = '" & Sql_Txt(X_Call_Use) & "' "
                ' When Dgv_Log_Hu_W is visible, the grid is further narrowed to the exact callsign
                ' typed in txt_Cerc_Hu.
                If Me.Dgv_Log_Hu_W.Visible Then
                    X_Sql(0) = X_Sql(0) + "AND LOG_QSO_CALL = '" & Sql_Txt(Me.txt_Cerc_Hu.Text) & "' "
                End If
            Case 1 'Legge in Dir_Act inominativo in lavorazione
                ' Matches the callsign held in X_Rice, and only if it is enabled for the current
                ' year.
                X_Sql(1) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Sql_Txt(X_Rice) & "' " _
                         & "AND ABIL_ATT = 'Y' " _
                         & "AND YEAR_ABIL = " & X_Year & " "
            Case 2 'Legge stazioni Appoggio
            Case 3
                ' The column list and the VALUES list are matched by position only, and the
                ' X_Log_Ins indexes are not in column order, e.g. the third column LOG_QSO_QTH
                ' takes X_Log_Ins(4) and the fourth, LOG_QSO_GEN, takes X_Log_Ins(3). Adding or
                ' moving a column means editing both lists at the same position.
                X_Sql(3) = "INSERT INTO LOG_HUN ("
                X_Sql(3) = X_Sql(3) + "LOG_QSO_CALL,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_OPER,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_QTH,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_GEN,"
                X_Sql(3) = X_Sql(3) + "LOG_DATE,"
                X_Sql(3) = X_Sql(3) + "LOG_T_IN,"
                X_Sql(3) = X_Sql(3) + "LOG_T_OU,"
                X_Sql(3) = X_Sql(3) + "LOG_BAND,"
                X_Sql(3) = X_Sql(3) + "LOG_MODE,"
                X_Sql(3) = X_Sql(3) + "LOG_CLASS,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_PROG,"
                X_Sql(3) = X_Sql(3) + "LOG_NUM,"
                X_Sql(3) = X_Sql(3) + "LOG_TYPE,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_COMM,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_LOCAT,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_JOLLY,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_SPECIAL_DAY,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_ANN,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_POINT,"
                X_Sql(3) = X_Sql(3) + "LOG_CALL_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_OPER_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_GEN_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_COUNTRY_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_COUNTRY_QSO,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_QRG,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_NOTE,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_FLAG,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_PROG_SEND,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_YEAR,"
                X_Sql(3) = X_Sql(3) + "LOG_CALL_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_OPE_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_GEN_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_RST_TX,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_RST_RX,"
                X_Sql(3) = X_Sql(3) + "ASC_NUM,"
                X_Sql(3) = X_Sql(3) + "LOG_STATE,"
                X_Sql(3) = X_Sql(3) + "LOG_CITY,"
                X_Sql(3) = X_Sql(3) + "LOG_DAY_CODE"
                X_Sql(3) = X_Sql(3) + ") VALUES ("
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(1)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(2)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(4)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(3)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(5)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(6)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(7)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(8)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(9)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(10)) & "',"
                ' LOG_QSO_PROG, LOG_QSO_POINT, LOG_QSO_PROG_SEND and LOG_DAY_CODE go in through
                ' CInt, so a non-numeric entry in X_Log_Ins(0), (15), (26) or (24) raises an
                ' exception before any SQL runs.
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(0)) & ","
                X_Sql(3) = X_Sql(3) & X_Log_Num_Use & ","
                ' LOG_TYPE is always written as '1' for rows inserted here.
                X_Sql(3) = X_Sql(3) + "'1',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(12)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(17)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(14)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(18)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(25)) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(15)) & ","
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Call_Use) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Ope_Use) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Gen_Use) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Country_Use) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(13)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(11)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(22)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(16)) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(26)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Year & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Call_Resp) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Ope_Resp) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Gen_Resp) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(19)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(19)) & "',"
                ' ASC_NUM is always inserted as 0.
                X_Sql(3) = X_Sql(3) & 0 & ","
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(20)) & "',"
                X_Sql(3) = X_Sql(3) + "'" & Sql_Txt(X_Log_Ins(21)) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(24)) & ")"
            Case 4
                ' X_Cod_Point is joined in unquoted, so it must hold a number.
                X_Sql(4) = " SELECT * FROM TAB_PUNTI WHERE ABIL = 'Y' " _
                         & "AND CODE_ST = " & X_Cod_Point
            Case 5 'Legge Tabella Modalità'
                X_Sql(5) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & Sql_Txt(X_Cod_Use) & "' " _
                         & "AND ABI_GEN = 'Y'"
            Case 6 'Legge Tabella Bande'
                X_Sql(6) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' " _
                         & "ORDER BY BAND_MHZ"
            Case 7 'Legge Tabella Flag'
                X_Sql(7) = "SELECT * FROM TAB_DXCC WHERE PREF_ID = '" & Sql_Txt(X_Flag) & "'"
            Case 8 'Aggiorna Prog
                X_Sql(8) = "UPDATE ELEN_LOG SET "
                ' Case 8 writes both the progressive and the score; case 16 writes only the
                ' progressive. Both touch only the ELEN_LOG row marked in use for this log number
                ' and year.
                X_Sql(8) = X_Sql(8) + "LOG_PROG = " & X_Prog_Use & ", "
                X_Sql(8) = X_Sql(8) + "LOG_SCORE = " & X_Score_Log & " "
                X_Sql(8) = X_Sql(8) + "WHERE LOG_IN_USO = 'Y' "
                X_Sql(8) = X_Sql(8) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(8) = X_Sql(8) + "AND LOG_YEAR = " & X_Year
            Case 9 'Leggi Log per trovare il log da modifica
                X_Sql(9) = "SELECT * FROM LOG_HUN "
                X_Sql(9) = X_Sql(9) + "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(9) = X_Sql(9) + "AND LOG_QSO_CALL = '" & Sql_Txt(Trim(Me.txt_Cerc_Hu.Text)) & "' "
                ' The date is compared as the picker's display text, so a row matches only if
                ' LOG_DATE was stored in that same format.
                X_Sql(9) = X_Sql(9) + "AND LOG_DATE = '" & Me.dtp_Data.Text & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_BAND = '" & Sql_Txt(Me.cmb_Band_Hu.Text) & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_MODE = '" & Sql_Txt(Me.cmb_Mod_Hu.Text) & "' "
                ' This search filters on X_Year_Log, while the grid load in case 0 uses X_Year.
                X_Sql(9) = X_Sql(9) + "AND LOG_QSO_YEAR = " & X_Year_Log & " "
                X_Sql(9) = X_Sql(9) + "AND LOG_NUM = " & X_Log_Num_Use & " "
            Case 10
                ' Form positions are keyed by X_Form_Num; case 10 reads them and case 11 writes
                ' them back.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) + "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) + "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) + "POS_Y = " & X_Pos_Form_Y & " "
                X_Sql(11) = X_Sql(11) + "WHERE NUM_FORM = " & X_Form_Num & " "
            Case 12 'Leggi Totale Annotato
                ' Only rows with LOG_QSO_ANN = 'N' are summed; with no matching rows SUM gives
                ' NULL, so the reader gets DBNull rather than 0.
                X_Sql(12) = "SELECT SUM(LOG_QSO_POINT) AS X_TOT FROM LOG_HUN " _
                          & "WHERE LOG_QSO_ANN = 'N' " _
                          & "AND LOG_NUM = " & X_Log_Num_Use & " " _
                          & "AND LOG_QSO_YEAR = " & X_Year_Log & " "
            Case 13 'Legge tabella bande
                X_Sql(13) = "SELECT * FROM TAB_BAND WHERE BANDA = '" & Sql_Txt(Trim(Me.cmb_Band_Hu.Text)) & "'"
            Case 14 'Legge Tabella Modalità'
                X_Sql(14) = " SELECT * FROM TAB_MODE WHERE MODE = '" & Sql_Txt(Trim(Me.cmb_Mod_Hu.Text)) & "'"
            Case 15 'Legge Tabella punti del trasmissione
                X_Sql(15) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Sql_Txt(Trim(Me.cmb_Band_Hu.Text)) & "'"
            Case 16 'Aggiorna Progressivo
                X_Sql(16) = "UPDATE ELEN_LOG SET "
                X_Sql(16) = X_Sql(16) + "LOG_PROG = " & X_Prog_Use & " "
                X_Sql(16) = X_Sql(16) + "WHERE LOG_IN_USO = 'Y' "
                X_Sql(16) = X_Sql(16) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(16) = X_Sql(16) + "AND LOG_YEAR = " & X_Year
            Case 17
            Case 18 'Cancella riga selezionata
                ' Case 18 removes the row for good, whereas case 19 keeps it but sets LOG_QSO_ANN
                ' to 'Y' and the points to 0, which drops it from the totals in case 12. CInt
                ' fails if Lbl_Id holds no number.
                X_Sql(18) = "DELETE LOG_HUN WHERE ID_Q = " & CInt(Me.Lbl_Id.Text)
            Case 19 'Annulla Riga Selezionata
                X_Sql(19) = "UPDATE LOG_HUN SET LOG_QSO_ANN = 'Y', LOG_QSO_POINT = 0 WHERE ID_Q = " & CInt(Me.Lbl_Id.Text)
            Case 20 ' Legge Totali
                ' This total reads LOG_ATT with X_Year_Use, unlike case 12, which reads LOG_HUN
                ' with X_Year_Log.
                X_Sql(20) = "SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_ATT " _
                          & "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(20) = X_Sql(20) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(20) = X_Sql(20) + "AND LOG_QSO_YEAR = " & X_Year_Use
            Case 21 'Legge Punti in Tabella_Punti'
                X_Sql(21) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Sql_Txt(Trim(Me.cmb_Band_Hu.Text)) & "' "
                ' Str puts a leading space before a non-negative number and Trim removes it, so 3
                ' becomes " 3" and then "3" inside the quotes.
                X_Sql(21) = X_Sql(21) + "AND SECTOR = '" & Trim(Str(X_Pun_Cod_Use)) & "'"
        End Select
    End Sub

    Private Sub Legge_Pos()
        ' Every row is read and the last one wins; if no row exists for X_Form_Num, the form moves
        ' to whatever X_Pos_Form_X and X_Pos_Form_Y already held.
        Dim X_Reader As SqlCeDataReader
        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            X_Pos_Form_X = CInt(X_Reader("POS_X").ToString)
            X_Pos_Form_Y = CInt(X_Reader("POS_Y").ToString)
        Loop
        X_Reader.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub

    Private Sub Salva_Pos()
        'Salva la posizione del form
        Crea_Sql(11) ' Scrive la posizione del form
        ' The caller must set X_Pos_Form_X and X_Pos_Form_Y before this runs; if POS_FORM has no
        ' row for X_Form_Num, the UPDATE changes nothing.
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    Public Sub Special_Day(ByVal X_Sc As Integer)
        'Controlla Giorno dell'anno per il giorno speciale, e calcola Jolly 
        If X_Spec_Day Then
            If X_Spec_Day_Cod = X_Day_Num And X_Sc = X_Year Then 'E' giorno Speciale
            Else 'E' un giorno comune
            End If
        Else 'Giorno Comune
        End If
    End Sub

    Private Sub Assegna_Img()
        ' All images come from the project resources, so each name must exist there or the build
        ' fails.
        Me.btn_Exit_Hu.Image = My.Resources.Resources.Exit_07
        Me.btn_Clea_Hu.Image = My.Resources.Resources.del_01
        Me.btn_Sav_Hu.Image = My.Resources.Resources.Save_01
        Me.btn_Modif_Hu.Image = My.Resources.Resources.Scrivi_02
        Me.btn_Del_Hu.Image = My.Resources.Resources.delete_04
        Me.Btn_Ann.Image = My.Resources.Resources.del_02
        Me.btn_Vedi_Hu.Image = My.Resources.Resources.Find_03
        Me.btn_Find_Hu.Image = My.Resources.Resources.Find_01
        Me.Pic_At.Image = My.Resources.Resources._248
        Me.Pic_Hu.Image = My.Resources.Resources._248
    End Sub

    Private Sub Assegna_Stringhe()
        'Assegna le stringhe che formano i menu  
        X_Test_Len(0) = "Log by : " & X_Call_Use & " " & X_Ope_Use & " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + X_Lang_Value)))
        Me.Text = "Log " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + X_Lang_Value))) & " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(162 + X_Lang_Value))) & " " & X_Agg_Num
        Me.lbl_Ti_H.Text = X_Test_Len(0)
        Me.lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        ' Lets pending window messages run, such as repainting the new captions, before the status
        ' strip text is set.
        Application.DoEvents()
        Me.Sts_Sp_01.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(219 + X_Lang_Value)))
    End Sub

End Class
