' Runs the hunter-log entry form: loading and positioning it, the search that looks up a station
' and checks for duplicates, the save that writes, cancels or deletes a log entry, and the reset
' that returns every control to its idle state. Most state lives in shared X_ variables, not in
' the form, so every handler reads and writes flags such as X_Annulla, X_Delete, X_Tim_Aut and
' X_Sugg_Call. The usual order is Find, then Save, then Clear, and Save itself calls Clear when it
' finishes. Each database write calls Crea_Sql(n), runs X_Sql(n) on the shared X_Con_Dbl
' connection, and opens that connection first only if it is closed. The companion Frm_Call_Sugg
' window is shown, moved, minimised and closed together with this form whenever X_Sugg_Call is
' set.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the window position and closes the suggestion window, but only if suggestions are on,
    ''' before disposing this form.
    ''' </summary>
    Private Sub Frm_Log_Hunt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        If X_Sugg_Call Then
            Frm_Call_Sugg.Btn_Close_Click(sender, e)
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any close, including the title-bar close box, is cancelled unless X_Esci has been set, and
    ''' only btn_Exit_Hu_Click sets it.
    ''' </summary>
    Private Sub Frm_Log_Hunt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Log_Hunt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' With Shift held, e.Shift is True (-1), and -1 And Keys.F1 gives Keys.F1, so Shift+F1
            ' matches here first and opens the introduction page. Without Shift the expression is
            ' 0 and matches no function key, so plain F1 falls through to the next case.
            Case e.Shift And Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Introduzione.htm", Me)
                End If
            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("NuovoQso.htm", Me)
                End If

            Case Keys.F2
                btn_Clea_Hu_Click(sender, e)
            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9
                ' F9 saves only when the Save button is enabled, so the keyboard cannot skip the
                ' Find step that enables it.
                If btn_Sav_Hu.Enabled = True Then
                    btn_Sav_Hu_Click(sender, e)
                End If
            Case Keys.F10

            Case Keys.F11

            Case Keys.F12

            Case Keys.Escape
                btn_Clea_Hu_Click(sender, e)

            Case Keys.Back

        End Select

    End Sub

    Private Sub Frm_Log_Hunt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Legge_Pos()
        Carica_Dgv()
        Carica_Cmb()
        ' X_Pun_Cod_Use is set before Carica_Punti_Gen runs, so the general points load with code
        ' 3.
        X_Pun_Cod_Use = 3
        Carica_Punti_Gen()
        lbl_Pun_Hu.Text = "0"
        Assegna_Img()
        Assegna_Stringhe()
        ' Capping MaxDate at X_Data_Utc keeps the picker from choosing a date later than the
        ' current UTC date.
        dtp_Data.MaxDate = X_Data_Utc
        Lbl_Tip_Class.Text = X_Cod_Use
        Sts_Clt_Des.Text = (X_Cod_Use & " - " & X_Cod_U_Desc)

        ' With suggestions on, the grids narrow to 533 pixels so they fit beside the suggestion
        ' window, which LocationChanged places 548 pixels to the right of this form.
        If X_Sugg_Call = True Then
            Dgv_Log_H.Size = New Size(533, 173)
            Dgv_Log_Hu_W.Size = New Size(533, 173)
            Tsm_Sugg_Call.Checked = True
            Frm_Call_Sugg.Show()
            Me.Activate()
        Else
            Tsm_Sugg_Call.Checked = False
            Dgv_Log_H.Size = New Size(690, 173)
            Dgv_Log_Hu_W.Size = New Size(690, 173)
        End If
        If X_Pref_Us(8) = "Y" Then
            btn_Vedi_Hu.Visible = True
        Else
            btn_Vedi_Hu.Visible = False
        End If
        Lbl_Pro.Text = Trim(Str(X_Prog_Use))
        If X_Log_Cart_Use Then
            ' Takes the four characters that start at index 6 of the picker text, so that text
            ' must be at least ten characters long.
            X_Year_Log = dtp_Data.Text.Substring(6, 4)
            Btn_Date_H.Enabled = True
        Else
            X_Year_Log = X_Year_Use
            Btn_Date_H.Enabled = False
        End If

        Show_Log()
        Calcola_Score()
        ' X_First is cleared only after the first Show_Log and Calcola_Score have run.
        X_First = False
        If cmb_Mod_Hu.Text = "FT8" Then
            txt_Prog_ric_Hu.Enabled = False
            txt_Prog_ric_Hu.Text = "0"
        End If
        ' Stores band, mode, MHz and kHz in X_B_M_Qrg slots 0 to 3. btn_Clea_Hu_Click reads those
        ' slots back, and it also reads slot 5.
        If X_Vis = False Then
            X_B_M_Qrg(0) = cmb_Band_Hu.Text
            X_B_M_Qrg(1) = cmb_Mod_Hu.Text
            X_B_M_Qrg(2) = lbl_Mh.Text
            X_B_M_Qrg(3) = Txt_Qrg_K.Text
        End If
    End Sub

    Private Sub Frm_Log_Hunt_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Location.X
        X_Pos_Form_Y = Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Location.X
        X_Agg_Pos_Y = Location.Y
        ' Keeps the suggestion window at a fixed offset from this form: a form at (100, 50) puts
        ' it at (648, 146).
        Frm_Call_Sugg.Location = New Point(X_Agg_Pos_X + 548, X_Agg_Pos_Y + 96)
    End Sub

    Private Sub Frm_Log_Hunt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then
            Dim Col_Ara As Color = Color.Yellow
            Dim Col_Ver As Color = Color.Lime
            ' The gradient runs vertically from yellow at the top to lime at the bottom and covers
            ' the whole form. SizeChanged calls Invalidate so it is repainted at the new size.
            Dim Br As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Col_Ara, Col_Ver)
            e.Graphics.FillRectangle(Br, 0, 0, Me.Width, Me.Height)
            Br.Dispose()
        End If
    End Sub

    Private Sub Frm_Log_Hunt_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Minimising also hides the suggestion window. Restoring shows it again only if this form
        ' is visible and suggestions are on; a maximised state changes neither.
        If Me.WindowState = FormWindowState.Minimized Then
            Frm_Call_Sugg.WindowState = FormWindowState.Minimized
            Frm_Call_Sugg.Visible = False
        End If
        If Me.WindowState = FormWindowState.Normal Then
            If Me.Visible And X_Sugg_Call Then
                Frm_Call_Sugg.Visible = True
                Frm_Call_Sugg.WindowState = FormWindowState.Normal
            End If
        End If
        Me.Invalidate()
    End Sub

    Private Sub btn_Exit_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit_Hu.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Clea_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea_Hu.Click
        ' Resets the entry form to idle and restores band, mode and frequency from X_B_M_Qrg. Find
        ' and Save call it as well as the button, so it must leave the form ready for a new
        ' search.
        X_Vis = False
        cmb_Band_Hu.Text = X_B_M_Qrg(0)
        cmb_Mod_Hu.Text = X_B_M_Qrg(1)
        lbl_Mh.Text = X_B_M_Qrg(2)
        Txt_Qrg_K.Text = X_B_M_Qrg(3)
        dtp_Data.Text = X_B_M_Qrg(5)
        X_At_Ok = False
        X_Rice = ""
        X_Rice_Call = ""
        X_Annulla = False
        X_Delete = False
        Dgv_Log_Hu_W.Visible = False
        Dgv_Log_H.Visible = True
        Dgv_Log_H.ClearSelection()
        If X_Sugg_Call Then
            Frm_Call_Sugg.Dgv_Call.Enabled = True
            Frm_Call_Sugg.Txt_Ric.Text = "I0"
            Frm_Call_Sugg.Dgv_Call.ClearSelection()
            Me.Activate()
        End If
        If X_Jolly Then
            ' If X_Jolly is set, the Btn_J_Ok handler runs as part of the reset.
            Btn_J_Ok_Click(sender, e)
        End If

        cmb_Band_Hu.Enabled = True
        cmb_Mod_Hu.Enabled = True
        ' Localised messages are chosen as resource "String" plus a base number plus X_Lang_Value;
        ' with X_Lang_Value 0 this reads "String50".
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        lbl_Avv_Hu.ForeColor = Color.Blue
        lbl_Avv_Hu.BackColor = Color.White
        Lbl_Id.Text = ""
        Lbl_Tip_Class.Text = ""
        Lbl_Ema.Text = ""
        Lbl_Cap.Text = ""
        Lbl_Pro.Text = Trim(Str(X_Prog_Use))
        lbl_Prog_Hu.ForeColor = Color.Black
        txt_Prog_ric_Hu.Enabled = True
        ' btn_Sav_Hu is enabled here and disabled again further down, so after a reset it is off
        ' until a search succeeds or Cancel or Delete is chosen.
        btn_Sav_Hu.Enabled = True
        btn_Qrg.Enabled = True
        Btn_J_Ok.Enabled = True
        dtp_Data.Enabled = True
        Lbl_H_L.Enabled = True
        Lbl_M_L.Enabled = True
        Lbl_S_L.Enabled = True
        Txt_Fl.Text = ""
        Txt_Pv_Re.Text = ""
        Txt_Stat.Text = ""
        Txt_Cit.Text = ""
        Txt_Qth.Text = ""
        txt_Cerc_Hu.Text = ""
        txt_Cerc_Hu.Enabled = True
        Txt_Note.Text = ""
        Txt_Note.ReadOnly = True
        Txt_Note.BackColor = Color.White
        txt_Prog_ric_Hu.Text = "0"
        txt_Ope_Hu.Text = ""
        txt_Oy_Hu.Text = ""
        Txt_Loc_Hu.Text = ""
        Txt_Cou_Hu.Text = ""
        txt_Prog_ric_Hu.Enabled = True
        btn_Modif_Hu.Enabled = False
        btn_Sav_Hu.Enabled = False
        btn_Find_Hu.Enabled = True
        Btn_Ann.Enabled = False
        btn_Del_Hu.Enabled = False
        btn_Vedi_Hu.Enabled = False
        Dgv_Log_H.Enabled = True
        ' Runs the band handler after the band text has been restored, so any state that depends
        ' on the band is rebuilt.
        cmb_Band_Hu_SelectedIndexChanged(sender, e)
        ' This assignment replaces the earlier one from X_B_M_Qrg(5), so the date shown after a
        ' reset is X_Dat_Att.
        dtp_Data.Text = X_Dat_Att
        Show_Log()
        lbl_Pun_Hu.Text = "0"
        txt_Cerc_Hu.Focus()

    End Sub

    Private Sub btn_Modif_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Modif_Hu.Click
        ' Assegna_Old(2) runs before the modal edit dialog opens. After the dialog closes, the
        ' form is cleared and the title goes back to the log owner.
        Assegna_Old(2)
        lbl_Ti_H.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(277 + X_Lang_Value))) & " By: " & txt_Cerc_Hu.Text
        Frm_Mod_Log_Hu.ShowDialog()
        btn_Clea_Hu_Click(sender, e)
        lbl_Ti_H.Text = "Log by : " & X_Call_Use & " " & X_Ope_Use
        X_Tim_Aut = True
    End Sub

    Private Sub btn_Sav_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav_Hu.Click
        ' Save handles three cases in a fixed order: a pending cancel, then a pending delete, then
        ' a normal insert. The first case that applies does its work and exits.
        btn_Sav_Hu.Enabled = False
        If X_Annulla Then
            Crea_Sql(19)
            X_Cmd = New SqlCeCommand(X_Sql(19), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then
                X_Con_Dbl.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            Calcola_Score()
            ' X_Score_Log takes the score label's value after Calcola_Score runs and before
            ' Crea_Sql(16) builds its statement.
            X_Score_Log = CInt(lbl_Score_Hu.Text)
            Crea_Sql(16)
            X_Cmd = New SqlCeCommand(X_Sql(16), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then
                X_Con_Dbl.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Backup = True
            btn_Clea_Hu_Click(sender, e)
            Show_Log()
            Exit Sub
        End If
        If X_Delete = True Then
            Crea_Sql(18)
            X_Cmd = New SqlCeCommand(X_Sql(18), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then
                X_Con_Dbl.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            ' The counter goes down by one but never below 1: a value of 1 becomes 0 and is then
            ' set back to 1.
            X_Prog_Use -= 1
            If X_Prog_Use = 0 Then
                X_Prog_Use = 1
            End If
            Lbl_Pro.Text = X_Prog_Use.ToString
            Calcola_Score()
            X_Score_Log = CInt(lbl_Score_Hu.Text)
            Crea_Sql(8)
            X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then
                X_Con_Dbl.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Backup = True
            btn_Clea_Hu_Click(sender, e)
            Show_Log()
            Exit Sub
        End If
        ' Of the validation errors, only numbers 1 and 2 re-enable Save with a message. Any other
        ' error exits with Save left disabled.
        Controllo_Errori_Qso()
        If X_Error = True Then
            Select Case X_Err_Num
                Case 1, 2
                    btn_Sav_Hu.Enabled = True
                    lbl_Avv_Hu.ForeColor = Color.Red
                    lbl_Avv_Hu.BackColor = Color.Yellow
                    lbl_Avv_Hu.Text = "Progressivo Mancante o Uguale a 0"
                    If txt_Prog_ric_Hu.TextLength = 0 Then
                        txt_Prog_ric_Hu.Text = "0"
                    End If
                    txt_Prog_ric_Hu.Focus()
                    Exit Sub
            End Select
            Exit Sub
        End If
        Calcola_Score()
        Assegna_Value()
        ' The optional statement 21 closes the connection after it runs, which is why the insert
        ' below checks the state again and reopens it.
        If X_Regis_Call Then
            Crea_Sql(21)
            X_Cmd = New SqlCeCommand(X_Sql(21), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then
                X_Con_Dbl.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Dbl.Close()
        End If
        Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        ' The counter goes up only after statement 3 has run without an exception, and the label
        ' is then refreshed to match.
        X_Prog_Use += 1

        Lbl_Pro.Text = X_Prog_Use.ToString
        Calcola_Score()
        X_Backup = True
        Crea_Sql(8)
        X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        ' Save_Cabrillo runs after the insert and statement 8, and before the log grid is reloaded
        ' and the form cleared.
        Save_Cabrillo()

        Show_Log()
        btn_Clea_Hu_Click(sender, e)
    End Sub

    Private Sub Btn_Ann_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ann.Click
        ' Cancel only arms the action: it sets X_Annulla, clears X_Delete so only one mode is
        ' pending, and enables Save, which carries it out.
        lbl_Avv_Hu.BackColor = Color.Yellow
        lbl_Avv_Hu.ForeColor = Color.Red
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(1437 + X_Lang_Value)))
        btn_Sav_Hu.Enabled = True
        X_Annulla = True
        X_Delete = False
        Btn_Ann.Enabled = False
    End Sub

    Private Sub btn_Del_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del_Hu.Click
        ' Delete arms its action the same way: X_Delete is set, X_Annulla is cleared, and the next
        ' Save runs statement 18.
        lbl_Avv_Hu.BackColor = Color.Yellow
        lbl_Avv_Hu.ForeColor = Color.Red
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(144 + X_Lang_Value)))
        btn_Sav_Hu.Enabled = True
        X_Annulla = False
        X_Delete = True
        btn_Del_Hu.Enabled = False
    End Sub

    Private Sub btn_Vedi_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Vedi_Hu.Click
        ' The wider log view opens only when lbl_Coll_Hu holds a number above 5. CInt requires
        ' that label to hold numeric text.
        If CInt(lbl_Coll_Hu.Text) > 5 Then
            Btn_Ann.Enabled = False
            Dgv_Log_H.Visible = False
            Dgv_Log_Hu_W.Visible = True
            Show_Log_W()
            Tim_Log_W.Enabled = True
        End If
    End Sub

    Public Sub btn_Find_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_Hu.Click
        ' Searches need at least three characters. X_Stroke_Num selects what to look up: for
        ' "A/B", 0 gives "A/B", 1 gives "A" and 2 gives "B". Case 2 reads X_Div(1), so the text
        ' must contain a slash.
        If txt_Cerc_Hu.TextLength < 3 Then
            Exit Sub
        End If
        lbl_Avv_Hu.Text = ""
        lbl_Avv_Hu.BackColor = Color.White
        lbl_Avv_Hu.ForeColor = Color.Blue
        Dim X_Div() As String = Split(txt_Cerc_Hu.Text, "/")
        Select Case X_Stroke_Num
            Case 0
                X_Rice = Trim(txt_Cerc_Hu.Text)
            Case 1
                X_Rice = X_Div(0)
            Case 2
                X_Rice = X_Div(1)
        End Select
        If X_At_Ok = False Then
            ' The lookup chain is Legge_Attivator, then Assegna_Attivator(0), Carica_Punti_Gen and
            ' Assegna_Punti, with X_Error checked only after all four have run.
            Legge_Attivator()
            Assegna_Attivator(0)
            Carica_Punti_Gen()
            Assegna_Punti()
            If X_Error Then
                ' The second lookup uses the part after the slash only when X_Stroke_Num is 1 and
                ' the text has a slash; otherwise the same X_Rice is looked up again.
                If X_Stroke_Num = 1 And UBound(X_Div) > 0 Then
                    X_Rice = X_Div(1)
                End If
                Legge_Attivator()
                Assegna_Attivator(0)
                Carica_Punti_Gen()
                Assegna_Punti()
                If X_Error Then
                    Dim X_Avviso As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(299 + X_Lang_Value)))
                    lbl_Avv_Hu.BackColor = Color.Yellow
                    lbl_Avv_Hu.ForeColor = Color.Red
                    lbl_Avv_Hu.Text = X_Avviso
                    lbl_Avv_Hu.Visible = True
                    Exit Sub
                End If
            End If
            ' The duplicate check runs only after a lookup succeeds. A duplicate leaves Save
            ' disabled and reports the clashing entry from X_Log_Num_Err.
            Controllo_Log()
            If X_Dupe = True Then
                btn_Sav_Hu.Enabled = False
                lbl_Avv_Hu.BackColor = Color.Yellow
                lbl_Avv_Hu.ForeColor = Color.Red
                lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(110 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(111 + X_Lang_Value))) & " " & X_Log_Num_Err
                lbl_Avv_Hu.Visible = True
                btn_Clea_Hu.Focus()
                Exit Sub
            End If
            If X_Code_Prog_Use = "Y" Then
                lbl_Prog_Hu.ForeColor = Color.Red
            Else
                lbl_Prog_Hu.ForeColor = Color.Black
            End If
            ' From here the station is accepted: the grid and the search box lock, X_Time_In
            ' records the UTC time, and the note field becomes editable.
            Dgv_Log_H.Enabled = False
            X_Time_In = X_Time_Utc
            btn_Sav_Hu.Enabled = True
            btn_Find_Hu.Enabled = False
            txt_Cerc_Hu.Enabled = False
            txt_Comm_Hu.Text = X_Pref_Us(9)
            Txt_Note.ReadOnly = False
            Txt_Note.BackColor = Color.Khaki
            X_At_Ok = False
            ' The received serial number can be typed only when X_Code_Prog_Use is "Y". Otherwise
            ' focus goes straight to Save.
            If X_Code_Prog_Use = "Y" Then
                txt_Prog_ric_Hu.ReadOnly = False
                txt_Prog_ric_Hu.Focus()
            Else
                txt_Prog_ric_Hu.ReadOnly = True
                btn_Sav_Hu.Focus()
            End If
        End If
    End Sub

    Private Sub Btn_Date_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Date_M.Click
        ' Switches to automatic time: X_Tim_Aut makes the hour, minute and second labels ignore
        ' clicks, hides any open picker grid and locks the date.
        Btn_Date_H.Visible = True
        Btn_Date_M.Visible = False
        X_Tim_Aut = True
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Dgv_Time_S.Visible = False
        Lbl_H_L.BackColor = Color.White
        Lbl_M_L.BackColor = Color.White
        Lbl_S_L.BackColor = Color.White
        dtp_Data.Enabled = False
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Btn_Date_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Date_H.Click
        ' Switches to manual time: the labels turn coloured and open their picker grids on click,
        ' and the date becomes editable. Load enables this button only when X_Log_Cart_Use is set.
        Btn_Date_H.Visible = False
        Btn_Date_M.Visible = True
        X_Tim_Aut = False
        Lbl_H_L.BackColor = Color.LightGreen
        Lbl_M_L.BackColor = Color.LightGreen
        Lbl_S_L.BackColor = Color.Cyan
        dtp_Data.Enabled = True
        Pan_Time_C.Visible = True
    End Sub

    Private Sub btn_Qrg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Qrg.Click
        ' X_Btn_Qrg toggles kHz editing between 0 (locked) and 1 (editable), and the frequency is
        ' checked on both transitions.
        If X_Btn_Qrg = 0 Then
            X_Btn_Qrg = 1
            btn_Qrg.BackColor = Color.Red
            Txt_Qrg_K.BackColor = Color.Cyan
            Txt_Qrg_K.ReadOnly = False
            Txt_Qrg_K.Focus()
        Else
            X_Btn_Qrg = 0
            Txt_Qrg_K.BackColor = Color.White
            Txt_Qrg_K.ReadOnly = True
            btn_Qrg.BackColor = Color.Lime
        End If
        X_Error = False

        Controllo_Qrg()

        ' An out-of-range frequency reopens the kHz box for editing whichever way the toggle went.
        ' X_Error was reset above so that only this check sets it.
        If X_Error Then
            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(355 + X_Lang_Value)))
            Txt_Qrg_K.BackColor = Color.Cyan
            Txt_Qrg_K.ReadOnly = False
            Txt_Qrg_K.Focus()
        End If
    End Sub

    Private Sub Controllo_Qrg()
        ' I kHz dopo la virgola sono altre cifre decimali: 14.074,5 vale 14.0745 MHz.
        Dim X_Qrg As Double = Val((lbl_Mh.Text & "." & Txt_Qrg_K.Text).Replace(",", ""))
        ' Both bounds are inclusive, and Val stops at the first character that is not numeric. For
        ' example, MHz "14" with kHz "074" gives 14.074.
        If X_Qrg < Val(X_Qrg_In) Or X_Qrg > Val(X_Qrg_End) Then X_Error = True
    End Sub

    Private Sub Lbl_H_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_H_L.Click
        ' Time pickers open only in manual-time mode. Each one stores the current label value,
        ' hides the time panel and appears at the same fixed point.
        If X_Tim_Aut Then
            Exit Sub
        End If
        X_Val_H = Lbl_H_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_H.Location = New Point(529, 340)
        Dgv_Time_H.ClearSelection()
        Colora_Dgv_H()
        Dgv_Time_H.Visible = True
        Dgv_Time_H.Focus()
    End Sub

    Private Sub Lbl_M_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_M_L.Click
        If X_Tim_Aut Then
            Exit Sub
        End If
        X_Val_M = Lbl_M_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_M.Location = New Point(529, 340)
        Dgv_Time_M.ClearSelection()
        Colora_Dgv_M()
        Dgv_Time_M.Visible = True
        Dgv_Time_M.Focus()
    End Sub

    Private Sub Lbl_S_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_S_L.Click
        If X_Tim_Aut Then
            Exit Sub
        End If
        X_Val_S = Lbl_S_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_S.Location = New Point(529, 340)
        Dgv_Time_S.ClearSelection()
        Colora_Dgv_S()
        Dgv_Time_S.Visible = True
        Dgv_Time_S.Focus()

    End Sub

    Private Sub Dgv_Time_M_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellClick
        ' Reads the grid's current cell rather than the event's row and column, copies it to the
        ' minute label and swaps the grid back for the time panel.
        X_Val_M = CStr(Dgv_Time_M.CurrentCell.Value)
        Dgv_Time_M.Visible = False
        Lbl_M_L.Text = X_Val_M
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_M_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellContentClick
    End Sub

End Class
