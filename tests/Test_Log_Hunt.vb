''' <summary>H1-H17: the hunter's log (Frm_Log_Hunt), opened from the main window's menu.</summary>
Public Class Test_Log_Hunt

    Private Shared Sub Trova(ByVal F As Frm_Log_Hunt, ByVal X_Call As String)
        ' Enter after the call is what starts the search, so every caller gets a completed lookup.
        Digita(F.txt_Cerc_Hu, X_Call & vbCr)
    End Sub

    ''' <summary>Finds an activator and saves the contact, as a user does.</summary>
    Private Shared Sub Collega(ByVal F As Frm_Log_Hunt, ByVal X_Call As String)
        Trova(F, X_Call)
        F.btn_Sav_Hu.PerformClick()
    End Sub

    ''' <summary>The log with two contacts saved, IQ1AAA then IQ1BBB.</summary>
    Private Shared Function Due_Qso() As Frm_Log_Hunt
        Attivatore("IQ1AAA")
        Attivatore("IQ1BBB")
        Dim F As Frm_Log_Hunt = Apri_Log()
        Collega(F, "IQ1AAA")
        Collega(F, "IQ1BBB")
        Return F
    End Function

    Private Shared Function Qso() As DataTable
        ' Ordering by ID_Q makes Rows(0) the first contact saved, which the tests index by.
        Return Sql("Cota_Log", "SELECT * FROM LOG_HUN ORDER BY ID_Q")
    End Function

    <Fact>
    Public Sub Open_shows_the_log_in_use_at_its_saved_place()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Assert.True(F.Visible)
                   ' The log opens at its saved position rather than a default one.
                   Assert.Equal(New Point(40, 40), F.Location)
                   Assert.Equal(10, F.cmb_Mod_Hu.Items.Count)
                   Assert.Equal(9, F.cmb_Band_Hu.Items.Count)
                   Assert.Equal("20m", F.cmb_Band_Hu.Text)
                   Assert.Equal("SSB", F.cmb_Mod_Hu.Text)
                   ' The frequency is split in two: the megahertz part sits in lbl_Mh and the
                   ' kilohertz part in Txt_Qrg_K, so 14 and 250 make 14.250.
                   Assert.Equal("14", F.lbl_Mh.Text)
                   Assert.Equal("250", F.Txt_Qrg_K.Text)
                   Assert.Equal("14.000 - 14.350", F.Sts_Q_Val.Text)
                   Assert.Equal(0, F.Dgv_Log_H.RowCount)
                   Assert.Equal("N", F.Sts_Sp_03.Text)
                   Assert.Equal("MA - Misto", F.Sts_Clt_Des.Text)
                   ' The title carries the version of the assembly that holds Frm_Main.
                   Assert.Equal("Log Cacciatore Versione " & GetType(Frm_Main).Assembly.GetName().Version.ToString(), F.Text)
                   Assert.NotNull(F.btn_Sav_Hu.Image)
                   Assert.NotNull(F.Icon)
               End Sub)
    End Sub

    <Fact>
    Public Sub Find_fills_the_activator_and_its_points()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   ' The call is typed in lower case to show the search matches regardless of
                   ' case.
                   Trova(F, "iq1aaa")
                   Assert.Equal("Anna", F.txt_Ope_Hu.Text)
                   Assert.Equal("JN61FW", F.Txt_Loc_Hu.Text)
                   Assert.Equal("_248", F.Txt_Fl.Text)
                   Assert.Equal("1", F.lbl_Pun_Hu.Text)
                   Assert.True(F.btn_Sav_Hu.Enabled)
                   ' Once an activator is found the search box is locked until the form is cleared
                   ' or the contact saved.
                   Assert.False(F.txt_Cerc_Hu.Enabled)
                   Assert.Equal("Tnx QSO", F.txt_Comm_Hu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Find_finds_the_activator_after_a_slash_and_warns_of_unknown_calls_and_duplicates()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Attivatore("IQ1BBB")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Trova(F, "IQ1AAA/P")
                   ' One slash in "IQ1AAA/P" gives a slash count of 1, and the activator is still
                   ' found from the part before it.
                   Assert.Equal(1, X_Stroke_Num)
                   Assert.Equal("Anna", F.txt_Ope_Hu.Text)
                   F.btn_Sav_Hu.PerformClick()

                   ' Searching the same call again after saving it is refused as a duplicate, and
                   ' Save stays disabled.
                   Trova(F, "IQ1AAA/P")
                   Assert.StartsWith("Contatto già registrato", F.lbl_Avv_Hu.Text)
                   Assert.EndsWith(" 1", F.lbl_Avv_Hu.Text)
                   Assert.False(F.btn_Sav_Hu.Enabled)

                   F.btn_Clea_Hu.PerformClick()
                   ' An unknown call leaves Save disabled and warns.
                   Trova(F, "IK9ZZZ")
                   Assert.Equal("Attivatore non trovato", F.lbl_Avv_Hu.Text)
                   Assert.False(F.btn_Sav_Hu.Enabled)

                   ' A third call still takes its slash, but not a third one in the same call.
                   F.btn_Clea_Hu.PerformClick()
                   ' The third and fourth slashes typed are both refused, the first because it
                   ' would follow a slash directly and the last because it would be the third,
                   ' leaving IQ1BBB/P/X.
                   Trova(F, "IQ1BBB/P//X/")
                   Assert.Equal("IQ1BBB/P/X", F.txt_Cerc_Hu.Text)
                   Assert.True(F.btn_Sav_Hu.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_logs_the_contact_updates_the_log_and_writes_the_Cabrillo_file()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Collega(F, "IQ1AAA")
                   Dim X_Row As DataRow = Qso().Rows(0)
                   Assert.Equal("IQ1AAA", X_Row("LOG_QSO_CALL"))
                   Assert.Equal(1L, X_Row("LOG_QSO_PROG"))
                   Assert.Equal(1L, X_Row("LOG_QSO_POINT"))
                   ' The saved frequency joins the two parts of the display, 14 and 250, as
                   ' "14.250".
                   Assert.Equal("14.250", X_Row("LOG_QSO_QRG"))
                   Assert.Equal("59", X_Row("LOG_QSO_RST_TX"))
                   Assert.Equal(F.dtp_Data.Text, X_Row("LOG_DATE"))
                   Dim X_Log As DataRow = Sql("Cota_Log", "SELECT LOG_PROG, LOG_SCORE FROM ELEN_LOG").Rows(0)
                   ' After one contact the log's progressive has moved on to 2, the number the
                   ' next contact will take.
                   Assert.Equal(2L, X_Log("LOG_PROG"))
                   Assert.Equal(1L, X_Log("LOG_SCORE"))
                   Dim X_Cab() As String = File.ReadAllLines(Path.Combine(Cartella, "Logs", "Log1_CH.cab"))
                   Assert.Equal("START-OF-LOG: 3.0", X_Cab(0))
                   Assert.Contains("CATEGORY-MODE: MIXED", X_Cab)
                   Assert.Contains("CALLSIGN: IZ0AAA - Resp. ", X_Cab)
                   Dim X_Date As String = CStr(X_Row("LOG_DATE"))
                   ' The contact line is tab separated: the frequency loses its dot (14.250
                   ' becomes 14250) and the dd/MM/yyyy date is rebuilt as yyyy-MM-dd from
                   ' characters 6-9, 3-4 and 0-1.
                   Assert.Contains(X_Cab, Function(l) l.StartsWith("QSO: " & vbTab & "14250" & vbTab & "20m" & vbTab & "SSB" & vbTab & X_Date.Substring(6, 4) & "-" & X_Date.Substring(3, 2) & "-" & X_Date.Substring(0, 2)) AndAlso l.Contains(vbTab & "IZ0AAA" & vbTab & "59" & vbTab) AndAlso l.Contains("IQ1AAA"))
                   Assert.Equal("END-OF-LOG:", X_Cab.Last())
                   Assert.Equal(1, F.Dgv_Log_H.RowCount)
                   ' After a save the form goes back to idle: search box empty and Save disabled.
                   Assert.Equal("", F.txt_Cerc_Hu.Text)
                   Assert.False(F.btn_Sav_Hu.Enabled)
                   Assert.Equal("1", F.lbl_Score_Hu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_refuses_a_zero_progressive_when_the_activator_asks_for_one_but_not_in_FT8()
        Esegui(Sub()
                   ' The second argument marks this activator as one that requires a received
                   ' progressive.
                   Attivatore("IQ1PRG", "Y")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Collega(F, "IQ1PRG")
                   ' The save is refused while the received progressive is zero, nothing is
                   ' written and Save stays enabled for a retry.
                   Assert.Equal("Progressivo Mancante o Uguale a 0", F.lbl_Avv_Hu.Text)
                   Assert.Equal(0, Qso().Rows.Count)
                   Assert.True(F.btn_Sav_Hu.Enabled)
                   ' The box is emptied first so the typed digits give exactly 12.
                   F.txt_Prog_ric_Hu.Text = ""
                   Digita(F.txt_Prog_ric_Hu, "12")
                   F.btn_Sav_Hu.PerformClick()
                   Assert.Equal(12L, Qso().Rows(0)("LOG_QSO_PROG_SEND"))

                   ' In FT8 the same activator is saved with a zero progressive, giving the second
                   ' row with 0.
                   F.cmb_Mod_Hu.SelectedItem = "FT8"
                   Collega(F, "IQ1PRG")
                   Assert.Equal(2, Qso().Rows.Count)
                   Assert.Equal(0L, Qso().Rows(1)("LOG_QSO_PROG_SEND"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Selecting_a_contact_loads_it_and_allows_delete_on_the_last_one_only()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Due_Qso()
                   ' Selecting the first of two contacts loads it into the form with Edit and
                   ' Annul enabled.
                   Clic(F.Dgv_Log_H, 1, 0)
                   Assert.Equal("IQ1AAA", F.txt_Cerc_Hu.Text)
                   Assert.Equal(Qso().Rows(0)("ID_Q").ToString(), F.Lbl_Id.Text)
                   Assert.True(F.btn_Modif_Hu.Enabled)
                   Assert.True(F.Btn_Ann.Enabled)
                   ' Delete is only offered on the last contact, and the band cannot be changed
                   ' while a saved contact is loaded.
                   Assert.False(F.btn_Del_Hu.Enabled)
                   Assert.False(F.cmb_Band_Hu.Enabled)
                   Clic(F.Dgv_Log_H, 1, 1)
                   Assert.Equal("IQ1BBB", F.txt_Cerc_Hu.Text)
                   Assert.True(F.btn_Del_Hu.Enabled)
                   ' A contact whose activator is no longer enabled, selected after a call with a slash.
                   F.btn_Clea_Hu.PerformClick()
                   ' The second contact's activator is disabled and a slashed call is saved first,
                   ' yet selecting the old contact still loads its call.
                   Sql("Cota_Log", "UPDATE DIR_ATT SET ABIL_ATT = 'N' WHERE CALL = 'IQ1BBB'")
                   Collega(F, "IQ1AAA/P")
                   Clic(F.Dgv_Log_H, 1, 1)
                   Assert.Equal("IQ1BBB", F.txt_Cerc_Hu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_removes_the_last_contact_and_steps_the_progressive_back()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Due_Qso()
                   Clic(F.Dgv_Log_H, 1, 1)
                   ' The deletion is confirmed with Save before the table is checked.
                   F.btn_Del_Hu.PerformClick()
                   F.btn_Sav_Hu.PerformClick()
                   Assert.Equal(1, Qso().Rows.Count)
                   Assert.Equal("IQ1AAA", Qso().Rows(0)("LOG_QSO_CALL"))
                   ' Two contacts had moved the progressive to 3; deleting the last one steps it
                   ' back to 2.
                   Assert.Equal(2L, Sql("Cota_Log", "SELECT LOG_PROG FROM ELEN_LOG").Rows(0)(0))
                   Assert.Equal(1, F.Dgv_Log_H.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub Annul_keeps_the_contact_marked_with_no_points()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Due_Qso()
                   Clic(F.Dgv_Log_H, 1, 0)
                   ' Annul followed by Save keeps the row but marks it and removes its point.
                   F.Btn_Ann.PerformClick()
                   F.btn_Sav_Hu.PerformClick()
                   Dim X_Row As DataRow = Qso().Rows(0)
                   Assert.Equal("Y", X_Row("LOG_QSO_ANN"))
                   Assert.Equal(0L, X_Row("LOG_QSO_POINT"))
                   Assert.Equal(2, F.Dgv_Log_H.RowCount)
                   ' Two one-point contacts with one annulled leave a score of 1.
                   Assert.Equal("1", F.lbl_Score_Hu.Text)
                   ' Annulled contacts are shown with a yellow row.
                   Assert.Equal(Color.Yellow, F.Dgv_Log_H.Rows(0).DefaultCellStyle.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub Edit_changes_the_contact_in_its_window()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Collega(F, "IQ1AAA")
                   Clic(F.Dgv_Log_H, 1, 0)
                   ' The handler is set before the Edit click so it runs inside the edit window
                   ' once it opens; it checks the loaded values, changes two fields and saves.
                   Quando_Aperto(Of Frm_Mod_Log_Hu)(Sub(m)
                                                       Assert.Equal("Anna", m.Txt_Ope.Text)
                                                       Assert.Equal("JN61FW", m.Txt_Loc.Text)
                                                       m.Txt_Comm.Text = "Portatile"
                                                       m.Txt_Prog.Text = "7"
                                                       m.Btn_Sav.PerformClick()
                                                   End Sub)
                   F.btn_Modif_Hu.PerformClick()
                   Dim X_Row As DataRow = Qso().Rows(0)
                   Assert.Equal("Portatile", X_Row("LOG_QSO_COMM"))
                   Assert.Equal(7L, X_Row("LOG_QSO_PROG_SEND"))
                   ' Fields not touched in the edit window keep their saved values.
                   Assert.Equal("Anna", X_Row("LOG_QSO_OPER"))
                   ' After the edit the search box is unlocked again.
                   Assert.True(F.txt_Cerc_Hu.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Qso_button_shows_the_contacts_of_the_call_then_the_whole_log()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Attivatore("IQ1BBB")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   ' Clear puts the band back to the default one: each contact sets its band.
                   For Each X_Band As String In {"20m", "40m", "15m"}
                       For Each X_Call As String In {"IQ1AAA", "IQ1BBB"}
                           F.cmb_Band_Hu.SelectedItem = X_Band
                           Collega(F, X_Call)
                       Next
                   Next
                   ' Three bands times two calls give six contacts.
                   Assert.Equal(6, F.Dgv_Log_H.RowCount)
                   Clic(F.Dgv_Log_H, 1, 1)
                   ' With the second contact selected, the QSO button shows only that call's
                   ' contacts, one per band.
                   F.btn_Vedi_Hu.PerformClick()
                   Assert.True(F.Dgv_Log_Hu_W.Visible)
                   Assert.Equal(3, F.Dgv_Log_Hu_W.RowCount)
                   Assert.Equal("3", F.lbl_Coll_Hu.Text)
                   ' The per-call grid goes away without any input; the loop pumps window messages
                   ' with DoEvents for up to 12 seconds so the form can hide it, then the whole
                   ' log must be back.
                   Dim X_Until As Date = Date.Now.AddSeconds(12)
                   While F.Dgv_Log_Hu_W.Visible AndAlso Date.Now < X_Until
                       Application.DoEvents()
                       Threading.Thread.Sleep(50)
                   End While
                   Assert.True(F.Dgv_Log_H.Visible)
                   ' The contact count returns to the full six once the whole log is shown.
                   Assert.Equal("6", F.lbl_Coll_Hu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Clear_and_its_keys_bring_the_form_back_to_idle()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Trova(F, "IQ1AAA")
                   ' Escape, F2 and the Clear button each bring the form back to idle after a
                   ' found call.
                   Premi(F, Keys.Escape)
                   Assert.Equal("", F.txt_Cerc_Hu.Text)
                   Assert.Equal("", F.txt_Ope_Hu.Text)
                   Assert.True(F.txt_Cerc_Hu.Enabled)
                   Assert.False(F.btn_Sav_Hu.Enabled)
                   Assert.Equal("Inserisci il nominativo e premi Invio", F.lbl_Avv_Hu.Text)
                   Trova(F, "IQ1AAA")
                   Premi(F, Keys.F2)
                   Assert.Equal("", F.txt_Ope_Hu.Text)
                   Trova(F, "IQ1AAA")
                   F.btn_Clea_Hu.PerformClick()
                   Assert.Equal("", F.txt_Ope_Hu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Manual_date_and_time_go_into_the_saved_contact()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   ' Manual date and time entry is turned on before the picker and the hour,
                   ' minute and second grids are set.
                   F.Btn_Date_H.PerformClick()
                   F.dtp_Data.Value = Date.Today.AddDays(-3)
                   Clic(F.Lbl_H_L)
                   Clic(F.Dgv_Time_H, 0, 5)
                   Clic(F.Lbl_M_L)
                   Clic(F.Dgv_Time_M, 3, 1)
                   Clic(F.Lbl_S_L)
                   Clic(F.Dgv_Time_S, 1, 0)
                   Collega(F, "IQ1AAA")
                   Dim X_Row As DataRow = Qso().Rows(0)
                   ' The grid choices above must give 05:37:12 as the saved start time and the
                   ' chosen day as the saved date.
                   Assert.Equal("05:37:12", X_Row("LOG_T_IN"))
                   Assert.Equal(Date.Today.AddDays(-3).ToString("dd/MM/yyyy"), X_Row("LOG_DATE"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Frequency_out_of_the_band_is_warned()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   ' The button is pressed before each entry so the frequency box can be typed in.
                   F.btn_Qrg.PerformClick()
                   F.Txt_Qrg_K.Text = ""
                   Digita(F.Txt_Qrg_K, "2.5" & vbCr)
                   ' The point typed in "2.5" is shown as a comma.
                   Assert.Equal("2,5", F.Txt_Qrg_K.Text)
                   Assert.NotEqual("Frequenza fuori banda", F.lbl_Avv_Hu.Text)
                   F.btn_Qrg.PerformClick()
                   F.Txt_Qrg_K.Text = ""
                   ' With the 20m band's 14 MHz part, 351 gives 14.351, above the band's upper
                   ' edge of 14.350, so the warning appears.
                   Digita(F.Txt_Qrg_K, "351" & vbCr)
                   Assert.Equal("Frequenza fuori banda", F.lbl_Avv_Hu.Text)
                   ' After an out-of-band value the box stays editable.
                   Assert.False(F.Txt_Qrg_K.ReadOnly)
               End Sub)
    End Sub

    <Fact>
    Public Sub Band_and_mode_set_the_default_frequency_and_rerun_the_search()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Trova(F, "IQ1AAA")
                   ' Changing the band resets the frequency to that band's default, 7 and 150 for
                   ' 40m, and changes the band limits shown.
                   F.cmb_Band_Hu.SelectedItem = "40m"
                   Assert.Equal("7", F.lbl_Mh.Text)
                   Assert.Equal("150", F.Txt_Qrg_K.Text)
                   Assert.Equal("7.000 - 7.200", F.Sts_Q_Val.Text)
                   ' Changing the mode also resets the kilohertz part, and the search runs again,
                   ' so the points of the found activator change to 2 while Save stays enabled.
                   F.cmb_Mod_Hu.SelectedItem = "CW"
                   Assert.Equal("030", F.Txt_Qrg_K.Text)
                   Assert.Equal("2", F.lbl_Pun_Hu.Text)
                   Assert.True(F.btn_Sav_Hu.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Jolly_switches_the_points()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Trova(F, "IQ1AAA")
                   ' Jolly toggles the points between 1 and 2; the third press turns it on again
                   ' before saving.
                   F.Btn_J_Ok.PerformClick()
                   Assert.Equal("2", F.lbl_Pun_Hu.Text)
                   F.Btn_J_Ok.PerformClick()
                   Assert.Equal("1", F.lbl_Pun_Hu.Text)
                   F.Btn_J_Ok.PerformClick()
                   F.btn_Sav_Hu.PerformClick()
                   Assert.Equal("Y", Qso().Rows(0)("LOG_QSO_JOLLY"))
                   Assert.Equal(2L, Qso().Rows(0)("LOG_QSO_POINT"))
                   ' A jolly contact's first cell is coloured MediumTurquoise.
                   Assert.Equal(Color.MediumTurquoise, F.Dgv_Log_H.Rows(0).Cells(0).Style.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_saves_the_position()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   F.Location = New Point(100, 120)
                   ' Exiting from the menu disposes the form and writes its last position to its
                   ' POS_FORM row.
                   F.tsm_Esci.PerformClick()
                   Assert.True(F.IsDisposed)
                   Dim X_Row As DataRow = Sql("Cota_Log", "SELECT POS_X, POS_Y FROM POS_FORM WHERE NUM_FORM = 25").Rows(0)
                   Assert.Equal(100L, X_Row("POS_X"))
                   Assert.Equal(120L, X_Row("POS_Y"))
               End Sub)
    End Sub

End Class
