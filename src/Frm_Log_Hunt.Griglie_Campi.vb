' Code for the hunt log form that fills and highlights three time-picker grids, filters typing in
' the frequency, progressive-number and search boxes, and reacts to band and mode changes. The
' grids show the hour, minute and second held in X_Ora, X_Minut and X_Second, and each
' Colora_Dgv_* call repaints one grid from scratch. A band or mode change reads the band's
' frequencies from the SQL CE connection X_Con_Dbl, fills Txt_Qrg_K for the current mode, then
' runs btn_Find_Hu_Click. The search box's TextChanged handler keeps X_Last_Char for its KeyPress
' handler and copies the searched text into Frm_Call_Sugg. While X_Vis is True, the search
' TextChanged handler and the band handler do nothing.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grids column by column, so a cell holds column*12 + row: minute 37 sits in column
    ''' 3, row 1 (3*12+1). The hour grid uses two columns for 0–23. This must run before the
    ''' Colora_Dgv_* calls, which index these 12 rows directly and would fail on an empty grid.
    ''' </summary>
    Private Sub Carica_Dgv()


        Dgv_Time_H.Rows.Add("00", "12")
        Dgv_Time_H.Rows.Add("01", "13")
        Dgv_Time_H.Rows.Add("02", "14")
        Dgv_Time_H.Rows.Add("03", "15")
        Dgv_Time_H.Rows.Add("04", "16")
        Dgv_Time_H.Rows.Add("05", "17")
        Dgv_Time_H.Rows.Add("06", "18")
        Dgv_Time_H.Rows.Add("07", "19")
        Dgv_Time_H.Rows.Add("08", "20")
        Dgv_Time_H.Rows.Add("09", "21")
        Dgv_Time_H.Rows.Add("10", "22")
        Dgv_Time_H.Rows.Add("11", "23")

        Dgv_Time_M.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_M.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_M.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_M.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_M.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_M.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_M.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_M.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_M.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_M.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_M.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_M.Rows.Add("11", "23", "35", "47", "59")

        Dgv_Time_S.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_S.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_S.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_S.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_S.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_S.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_S.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_S.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_S.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_S.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_S.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_S.Rows.Add("11", "23", "35", "47", "59")
        ' Clears the default selected cell so the only marked cell is the cyan one.
        Dgv_Time_H.ClearSelection()
        Dgv_Time_M.ClearSelection()
        Dgv_Time_S.ClearSelection()
        Colora_Dgv_H()
        Colora_Dgv_M()
        Colora_Dgv_S()
    End Sub
    Sub Colora_Dgv_H()
        Dim X_Str As String

        For C = 0 To 1
            For R = 0 To 11
                Dgv_Time_H.Rows(R).Cells(C).Style.BackColor = Color.White
            Next
        Next

        ' Str puts a leading space before a non-negative number, Trim removes it, and a single
        ' digit gets a leading zero: X_Ora = 7 gives "07" (column 0, row 7), and 15 gives "15"
        ' (column 1, row 3). A value outside 0–23 matches no cell, so the grid stays all white.
        X_Str = Trim(Str(X_Ora))
        If X_Str.Length = 1 Then
            X_Str = "0" & X_Str


        End If
        For V = 0 To 1
            For X = 0 To 11

                ' The grid indexer takes (column, row), so this reads the same cell that
                ' Rows(X).Cells(V) paints.
                If Dgv_Time_H(V, X).Value.ToString = X_Str Then
                    Dgv_Time_H.Rows(X).Cells(V).Style.BackColor = Color.Cyan

                End If
            Next

        Next


    End Sub
    ''' <summary>
    ''' Same steps as the hour grid, but over five columns for X_Minut, so 45 lights column 3, row
    ''' 9.
    ''' </summary>
    Sub Colora_Dgv_M()
        Dim X_Str As String

        For C = 0 To 4
            For R = 0 To 11
                Dgv_Time_M.Rows(R).Cells(C).Style.BackColor = Color.White
            Next
        Next

        X_Str = Trim(Str(X_Minut))
        If X_Str.Length = 1 Then
            X_Str = "0" & X_Str


        End If
        For V = 0 To 4
            For X = 0 To 11

                If Dgv_Time_M(V, X).Value.ToString = X_Str Then
                    Dgv_Time_M.Rows(X).Cells(V).Style.BackColor = Color.Cyan

                End If
            Next

        Next


    End Sub
    ''' <summary>
    ''' Same steps again for X_Second over the five-column seconds grid.
    ''' </summary>
    Sub Colora_Dgv_S()
        Dim X_Str As String

        For C = 0 To 4
            For R = 0 To 11
                Dgv_Time_S.Rows(R).Cells(C).Style.BackColor = Color.White
            Next
        Next

        X_Str = Trim(Str(X_Second))
        If X_Str.Length = 1 Then
            X_Str = "0" & X_Str


        End If
        For V = 0 To 4
            For X = 0 To 11

                If Dgv_Time_S(V, X).Value.ToString = X_Str Then
                    Dgv_Time_S.Rows(X).Cells(V).Style.BackColor = Color.Cyan

                End If
            Next

        Next


    End Sub

    ''' <summary>
    ''' Setting e.KeyChar to Chr(0) makes the box insert nothing, which is how every rejected key in
    ''' this handler is dropped.
    ''' </summary>
    Private Sub Txt_Qrg_K_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Qrg_K.KeyPress
        Dim Asci As Int16
        e.KeyChar = UCase(e.KeyChar)
        Asci = Microsoft.VisualBasic.Asc(e.KeyChar)
        ' Enter runs the frequency button's click handler and moves focus to the mode combo, even
        ' when the box is read-only.
        If Asci = 13 Then
            Asci = 0
            Call btn_Qrg_Click(sender, e)
            cmb_Mod_Hu.Focus()
            Exit Sub
        End If
        ' In a read-only box every key other than Enter reaches the end of the handler and is
        ' dropped.
        If Txt_Qrg_K.ReadOnly = False Then
            If Asci = 8 And Txt_Qrg_K.TextLength > 0 Then
                e.KeyChar = Chr(Asci)
                Exit Sub


            End If

            ' A period becomes a comma only when the box already has text, so "14" then "." gives
            ' "14,". In an empty box the period stays 46, fails every test below, and is dropped,
            ' as is a comma.
            If Asci = 46 And Txt_Qrg_K.TextLength > 0 Then
                Asci = 44


            End If
            If Asci = 44 And Txt_Qrg_K.TextLength > 0 Then
                ' A comma is dropped only when the last character is already a comma, so "14,"
                ' stays "14,".
                If Txt_Qrg_K.Text.Substring(Txt_Qrg_K.TextLength - 1, 1) = "," Then
                    Asci = 0
                    e.KeyChar = Chr(Asci)
                    Exit Sub


                End If

                e.KeyChar = Chr(Asci)
                Exit Sub
            End If

            If Asci = 13 And Txt_Qrg_K.TextLength > 0 Then
                e.KeyChar = Chr(Asci)
                btn_Qrg.Focus()
                Exit Sub
            End If
            ' Only the digits 0–9 pass (codes 48–57).
            If Asci > 47 And Asci < 58 Then
                e.KeyChar = Chr(Asci)
                Exit Sub
            End If

        End If
        Asci = 0
        e.KeyChar = Chr(Asci)
    End Sub

    Private Sub Txt_Qrg_K_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.LostFocus


    End Sub

    Private Sub Txt_Qrg_K_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.TextChanged

    End Sub

    Private Sub txt_Comm_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Comm_Hu.KeyPress


    End Sub

    Private Sub txt_Comm_Hu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Comm_Hu.TextChanged

    End Sub

    ''' <summary>
    ''' Lets only digits into the progressive number, with no leading zero typed into an empty box.
    ''' </summary>
    Private Sub txt_Prog_ric_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Prog_ric_Hu.KeyPress
        Dim Asci As Int16
        e.KeyChar = UCase(e.KeyChar)
        Asci = Microsoft.VisualBasic.Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Prog_ric_Hu.TextLength = 0 Then
            Asci = 0
            e.KeyChar = Chr(Asci)
            Exit Sub


        End If
        ' Enter with text moves focus to the save button and is not inserted. Enter in an empty
        ' box falls through to the digit test and is dropped.
        If Asci = 13 And txt_Prog_ric_Hu.TextLength > 0 Then
            Asci = 0
            e.KeyChar = Chr(Asci)
            btn_Sav_Hu.Focus()
            Exit Sub


        End If
        If Asci = 8 And txt_Prog_ric_Hu.TextLength > 0 Then
            e.KeyChar = Chr(Asci)
        Else


            If Asci > 47 And Asci < 58 Then
                e.KeyChar = Chr(Asci)
            Else

                Asci = 0
                e.KeyChar = Chr(Asci)
                Exit Sub

            End If

        End If


    End Sub

    ''' <summary>
    ''' Emptying the box puts "0" back, so the box never stays empty.
    ''' </summary>
    Private Sub txt_Prog_ric_Hu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Prog_ric_Hu.TextChanged
        If txt_Prog_ric_Hu.TextLength = 0 Then
            txt_Prog_ric_Hu.Text = "0"
        End If
    End Sub

    Private Sub txt_Ope_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ope_Hu.KeyPress


    End Sub

    Private Sub txt_Ope_Hu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Ope_Hu.TextChanged

    End Sub

    Private Sub txt_Oy_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oy_Hu.KeyPress


    End Sub

    Private Sub txt_Oy_Hu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oy_Hu.TextChanged

    End Sub

    ''' <summary>
    ''' Search box filter: uppercase letters A–Z, digits, backspace and at most two slashes pass. A
    ''' zero as the first character is dropped.
    ''' </summary>
    Private Sub txt_Cerc_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Cerc_Hu.KeyPress

        Dim Asci As Int16
        e.KeyChar = UCase(e.KeyChar)
        Asci = Microsoft.VisualBasic.Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Cerc_Hu.TextLength = 0 Then
            Asci = 0
            e.KeyChar = Chr(Asci)
            Exit Sub


        End If

        ' Enter starts a search only with three or more characters. A shorter Enter fails the
        ' digit and letter tests and is dropped.
        If Asci = 13 And txt_Cerc_Hu.TextLength > 2 Then
            Asci = 0
            e.KeyChar = Chr(Asci)
            btn_Find_Hu_Click(sender, e)
            Exit Sub

        End If
        If Asci = 8 Then
            e.KeyChar = Chr(Asci)
            Exit Sub
        End If

        ' A backslash is turned into a slash and then goes through the slash rules.
        If Asci = 92 Then
            Asci = 47
        End If

        ' A slash is taken only after the first character. X_Str_Num counts the slashes in the box, and
        ' once it reaches 2 every further slash is dropped. A slash straight after another slash
        ' is also dropped, because X_Last_Char is kept by the TextChanged handler.
        If Asci = 47 And txt_Cerc_Hu.TextLength > 0 Then
            ' Splitting on "/" gives one more part than there are slashes: "AB/CD1" splits into 2
            ' parts, so X_Str_Num is 1.
            X_Str_Num = txt_Cerc_Hu.Text.Split("/"c).Length - 1
            If X_Str_Num = 2 Then
                Asci = 0
                e.KeyChar = Chr(Asci)
            Else
                If X_Last_Char = "/" Then Asci = 0
                e.KeyChar = Chr(Asci)
                Exit Sub

            End If

        Else
            If Asci > 47 And Asci < 58 Then
                e.KeyChar = Chr(Asci)
                Exit Sub

            End If
            ' After UCase only codes 65–90 pass, so spaces, punctuation and accented letters are
            ' dropped.
            If Asci > 64 And Asci < 91 Then
                e.KeyChar = Chr(Asci)
                Exit Sub

            End If

            Asci = 0
            e.KeyChar = Chr(Asci)
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Keeps X_Last_Char for the KeyPress handler, splits the text on slashes into X_Call_R, and
    ''' when X_Sugg_Call is on, sends the text to search for to Frm_Call_Sugg.
    ''' </summary>
    Private Sub txt_Cerc_Hu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cerc_Hu.TextChanged
        Dim Str_Loc As String
        Dim X_Len As Integer

        If X_Vis = True Then Exit Sub
        If txt_Cerc_Hu.TextLength = 0 Then
            ' With suggestions on, an emptied box sends "I" to the suggestion form. Me.Activate
            ' brings this form back to the front after the other form's text changes.
            If X_Sugg_Call = True Then
                Frm_Call_Sugg.Txt_Ric.Text = "I"
                Me.Activate()


            End If


        End If
        If txt_Cerc_Hu.TextLength > 0 Then
            Str_Loc = Trim(txt_Cerc_Hu.Text)

            ' X_Last_Char is the last character of the trimmed text, and the slash check in the
            ' KeyPress handler reads it.
            If txt_Cerc_Hu.TextLength = 1 Then
                X_Last_Char = Trim(txt_Cerc_Hu.Text)
            Else
                X_Len = txt_Cerc_Hu.TextLength - 1
                X_Last_Char = Str_Loc.Substring(X_Len, 1)


            End If

            ' Control_Strok is given the text, and X_Stroke, read right after, decides whether the
            ' text is split on slashes or stored whole in X_Call_R(0).
            Call Control_Strok(txt_Cerc_Hu.Text)
            If X_Stroke = True Then
                X_Call_R = Split(Str_Loc, "/")
            Else
                X_Call_R(0) = Trim(txt_Cerc_Hu.Text)


            End If

            ' X_Stroke_Num picks what the suggestion form searches: 0 sends the whole text, and 1
            ' or 2 send X_Call_R(1), the part after the first slash, which is "CD1" for "AB/CD1".
            If X_Sugg_Call = True Then
                Select Case X_Stroke_Num
                    Case 0
                        Frm_Call_Sugg.Txt_Ric.Text = txt_Cerc_Hu.Text
                    Case 1
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                    Case 2
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                End Select


                Me.Activate()
            End If


        End If


        txt_Cerc_Hu.Focus()


    End Sub

    ''' <summary>
    ''' Loads the selected band's data and starts a new search. cmb_Mod_Hu_SelectedIndexChanged
    ''' calls it too.
    ''' </summary>
    Private Sub cmb_Band_Hu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Band_Hu.SelectedIndexChanged
        Dim X_Rec As SqlCeDataReader

        Dim X_Qrg(10) As String
        Dim X_Modo As String

        If X_Vis = True Then Exit Sub
        Call Crea_Sql(13)
        X_Cmd = New SqlCeCommand(X_Sql(13), X_Con_Dbl)
        ' The shared connection is opened only when closed, and this handler leaves it open.
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Rec = X_Cmd.ExecuteReader
        ' Each row overwrites X_Qrg, so with several rows the last one wins. With no rows the
        ' labels get empty text, and X_Qrg_In and X_Qrg_End keep their earlier values.
        While X_Rec.Read
            X_Qrg(0) = X_Rec("BAND_MHZ").ToString
            X_Qrg(1) = X_Rec("CW_FREQ").ToString
            X_Qrg(2) = X_Rec("SSB_FREQ").ToString
            X_Qrg(3) = X_Rec("AM_FREQ").ToString
            X_Qrg(4) = X_Rec("FM_FREQ").ToString
            X_Qrg(5) = X_Rec("RTTY_FREQ").ToString
            X_Qrg(6) = X_Rec("PSK_FREQ").ToString
            X_Qrg(7) = X_Rec("FT4_FREQ").ToString
            X_Qrg(8) = X_Rec("FT8_FREQ").ToString
            X_Qrg(10) = X_Rec("MHZ_END").ToString
            X_Qrg_In = X_Rec("BAND_INI").ToString
            X_Qrg_End = X_Rec("BAND_OUT").ToString


        End While
        X_Rec.Close()

        lbl_Mh.Text = X_Qrg(0)
        Sts_Q_Val.Text = X_Qrg_In & " - " & X_Qrg_End
        ' PSK31, PSK64 and PSK125 all take PSK_FREQ. A mode not listed here leaves Txt_Qrg_K
        ' unchanged.
        X_Modo = Trim(cmb_Mod_Hu.Text)
        If X_Modo = "SSB" Then
            Txt_Qrg_K.Text = X_Qrg(2)
        ElseIf X_Modo = "AM" Then
            Txt_Qrg_K.Text = X_Qrg(3)
        ElseIf X_Modo = "FM" Then
            Txt_Qrg_K.Text = X_Qrg(4)
        ElseIf X_Modo = "CW" Then
            Txt_Qrg_K.Text = X_Qrg(1)
        ElseIf X_Modo = "RTTY" Then
            Txt_Qrg_K.Text = X_Qrg(5)
        ElseIf X_Modo = "PSK31" Then
            Txt_Qrg_K.Text = X_Qrg(6)
        ElseIf X_Modo = "PSK64" Then
            Txt_Qrg_K.Text = X_Qrg(6)
        ElseIf X_Modo = "PSK125" Then
            Txt_Qrg_K.Text = X_Qrg(6)
        ElseIf X_Modo = "FT4" Then
            Txt_Qrg_K.Text = X_Qrg(7)
        ElseIf X_Modo = "FT8" Then
            Txt_Qrg_K.Text = X_Qrg(8)

        End If

        ' Both branches clear X_At_Ok and search again, and the only difference is that a True
        ' X_Dupe is reset first.
        If X_Dupe = True Then
            X_Dupe = False

            X_At_Ok = False
            btn_Find_Hu_Click(sender, e)
        Else
            X_At_Ok = False
            btn_Find_Hu_Click(sender, e)

        End If


        txt_Cerc_Hu.Focus()
    End Sub

    ''' <summary>
    ''' Reruns the band handler so the frequency follows the new mode. FT8 then locks the
    ''' progressive number at "0". Other modes leave its Enabled state as it is.
    ''' </summary>
    Private Sub cmb_Mod_Hu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Mod_Hu.SelectedIndexChanged
        cmb_Band_Hu_SelectedIndexChanged(sender, e)
        If cmb_Mod_Hu.Text = "FT8" Then
            txt_Prog_ric_Hu.Enabled = False
            txt_Prog_ric_Hu.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' The box text is used as a resource name. ResourceManager.GetObject returns Nothing for a
    ''' name it lacks, which leaves the picture empty, and empty text shows resource _248.
    ''' </summary>
    Private Sub Txt_Fl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Fl.TextChanged
        If Txt_Fl.TextLength > 0 Then
            Pic_Hu.Image = My.Resources.Resources.ResourceManager.GetObject(Txt_Fl.Text)
        Else
            Pic_Hu.Image = My.Resources.Resources._248

        End If

    End Sub
End Class
