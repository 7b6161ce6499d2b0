Imports System.Diagnostics

''' <summary>R1-R9: the registration window (Frm_Regist), opened over the running program.</summary>
Public Class Test_Regist

    Private Shared Function Regist() As Frm_Regist
        ' The program is started first so the registration window opens over it with its data
        ' loaded.
        Avvia()
        Forms.Frm_Regist.Show()
        Return Forms.Frm_Regist
    End Function

    <Fact>
    Public Sub Search_finds_the_call_in_the_book()
        Esegui(Sub()
                   Sql("Book_1", "INSERT INTO DIR_HUNT VALUES ('IK0BBB', 'Bruno', 'OM', 'Italy', 'JN61', 'b@example.org')")
                   Dim F As Frm_Regist = Regist()
                   Digita(F.txt_Find, "IK0BBB" & vbCr)
                   Assert.Equal("IK0BBB", F.Lbl_Call_R.Text)
                   Assert.Equal("Bruno", F.Txt_Oper.Text)
                   Assert.Equal("b@example.org", F.Txt_Ema.Text)
                   Assert.True(F.Btn_Reg.Enabled)
                   ' A found call locks the search box and enables Register.
                   Assert.False(F.txt_Find.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_finds_an_enabled_activator_when_the_book_has_not_the_call()
        Esegui(Sub()
                   ' The call is only an activator, not in the book, so the search falls back to
                   ' the activators.
                   Attivatore("IQ1AAA")
                   Dim F As Frm_Regist = Regist()
                   F.txt_Find.Text = "IQ1AAA"
                   F.btn_Find.PerformClick()
                   Assert.Equal("Anna", F.Txt_Oper.Text)
                   Assert.Equal("att@example.org", F.Txt_Ema.Text)
                   Assert.Equal("JN61FW", F.Txt_Locat.Text)
                   Assert.True(F.Btn_Reg.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_finds_the_call_online_and_the_generation_by_first_name()
        Esegui(Sub()
                   Avvia_Qrz()
                   Dim F As Frm_Regist = Regist()
                   ' The call is in neither the book nor the activators, so it is looked up on
                   ' QRZ.
                   Digita(F.txt_Find, "IZ9ZZA" & vbCr)
                   Assert.False(X_Err_Qrz)
                   Assert.Equal("Mario", F.Txt_Oper.Text)
                   Assert.Equal("JM68QD", F.Txt_Locat.Text)
                   Assert.Equal("Italy", F.Txt_Country.Text)
                   Assert.Equal("M", F.Txt_Gen.Text)
                   ' The address fields of the lookup are joined into one element of X_QH_Str.
                   Assert.Equal("Via Roma 1 Palermo", X_QH_Str(20))
                   Assert.True(F.Btn_Reg.Enabled)
                   Assert.True(X_Regis_Call)
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_that_finds_nothing_offers_only_update_and_clear()
        Esegui(Sub()
                   Avvia_Qrz()
                   Dim F As Frm_Regist = Regist()
                   Digita(F.txt_Find, "IK0XYZ" & vbCr)
                   ' When nothing is found the only ways on are entering personal data or
                   ' clearing.
                   Assert.StartsWith("Nominativo non Trovato", F.lbl_Reg_Avv.Text)
                   Assert.False(F.Btn_Reg.Enabled)
                   Assert.True(F.Btn_Mod.Enabled)
                   Assert.True(F.Btn_Clea.Enabled)
                   F.Btn_Clea.PerformClick()
                   Assert.True(F.txt_Find.Enabled)
                   Assert.Equal("", F.Lbl_Call_R.Text)
                   Assert.Equal("Inserisci il tuo nominativo e premi Cerca", F.lbl_Reg_Avv.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Online_errors_a_wrong_password_and_a_call_QRZ_does_not_know_find_nothing()
        Esegui(Sub()
                   Avvia_Qrz()
                   ' A wrong password leaves the program offline and keeps the QRZ error text.
                   Imposta("Qrz_Password", "sbagliata")
                   Dim F As Frm_Regist = Regist()
                   Digita(F.txt_Find, "IZ9ZZA" & vbCr)
                   Assert.False(X_Qrz_is_Online)
                   Assert.Equal("Username/password incorrect", Xml_Error_Q)
                   Assert.False(F.Btn_Reg.Enabled)

                   ' With the password corrected the program goes online, but an unknown call
                   ' still ends with the not-found error and no registration.
                   X_Qrz_Pwd = "cota2023"
                   F.Btn_Clea.PerformClick()
                   Digita(F.txt_Find, "IK0XYZ" & vbCr)
                   Assert.True(X_Qrz_is_Online)
                   Assert.True(X_Err_Qrz)
                   Assert.Equal("Nominativo non trovato su QRZ", X_Err_St_Qrz)
                   Assert.False(F.Btn_Reg.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_input_keeps_capitals_and_digits_and_ignores_short_calls()
        Esegui(Sub()
                   Dim F As Frm_Regist = Regist()
                   ' The leading 0 and the hyphen are refused and the letters become capitals,
                   ' leaving IK0, which is too short to start a search.
                   Digita(F.txt_Find, "0ik-0" & vbCr)
                   Assert.Equal("IK0", F.txt_Find.Text)
                   Assert.True(F.btn_Find.Enabled)
                   Assert.Equal("", F.Lbl_Call_R.Text)
                   Assert.False(F.Btn_Mod.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Register_saves_the_registration_and_the_language_and_closes()
        Esegui(Sub()
                   Sql("Book_1", "INSERT INTO DIR_HUNT VALUES ('IK0BBB', 'Bruno', 'OM', 'Italy', 'JN61', 'b@example.org')")
                   Dim F As Frm_Regist = Regist()
                   ' The language is chosen before the search so it is saved with the
                   ' registration.
                   F.Rdb_Eng.PerformClick()
                   Digita(F.txt_Find, "IK0BBB" & vbCr)
                   F.Btn_Reg.PerformClick()
                   Assert.True(F.IsDisposed)
                   Dim X_Row As DataRow = Sql("Cota_Log", "SELECT * FROM TAB_REGI").Rows(0)
                   Assert.Equal("IK0BBB", X_Row("CALL_REG"))
                   Assert.Equal("Bruno", X_Row("OPER_REG"))
                   Assert.Equal(Anno, CInt(X_Row("ABI_YEAR")))
                   ' The registration date is the UTC date the program holds.
                   Assert.Equal(X_Data_Utc, X_Row("DATE_REG"))
                   ' The settings file records the value set by the English button.
                   Assert.Contains("Lingua=1000", File.ReadAllLines(Path.Combine(Cartella, "Cota2023.ini")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Personal_data_are_saved_in_the_book_and_then_found()
        Esegui(Sub()
                   Avvia_Qrz()
                   Dim F As Frm_Regist = Regist()
                   Digita(F.txt_Find, "IK0NEW" & vbCr)
                   ' The handler is set before the update click so it fills the personal data
                   ' window once it opens and saves it.
                   Quando_Aperto(Of Frm_Pers_Dat)(Sub(p)
                                                     Assert.Equal("IK0NEW", p.txt_Rice.Text)
                                                     p.Txt_Oper.Text = "Nadia"
                                                     p.Txt_Gen.Text = "YL"
                                                     p.Txt_Ema.Text = "n@example.org"
                                                     p.Btn_Sav.PerformClick()
                                                 End Sub)
                   F.Btn_Mod.PerformClick()
                   Assert.Equal("Nadia", F.Txt_Oper.Text)
                   Assert.True(F.Btn_Reg.Enabled)
                   ' The entered data are written as a new row in the book.
                   Assert.Equal("YL", Sql("Book_1", "SELECT GEN_MF FROM DIR_HUNT WHERE CALL = 'IK0NEW'").Rows(0)(0))

                   ' Opened again, the window shows the saved row and updates it.
                   Quando_Aperto(Of Frm_Pers_Dat)(Sub(p)
                                                     Assert.Equal("Nadia", p.Txt_Oper.Text)
                                                     p.Txt_Locat.Text = "JN45"
                                                     p.Btn_Sav.PerformClick()
                                                 End Sub)
                   F.Btn_Mod.PerformClick()
                   Assert.Equal("JN45", F.Txt_Locat.Text)
                   ' The second save updates the same row, so the book still holds one row.
                   Assert.Equal(1, Sql("Book_1", "SELECT * FROM DIR_HUNT").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Language_buttons_show_the_texts_in_that_language()
        Esegui(Sub()
                   Dim F As Frm_Regist = Regist()
                   ' Each language button switches the window's texts at once.
                   F.Rdb_Eng.PerformClick()
                   Assert.Equal("Registration", F.Text)
                   Assert.Equal("Register", F.Btn_Reg.Text)
                   Assert.Equal(1000, X_Lang_Value)
                   F.Rdb_Ted.PerformClick()
                   Assert.Equal("Registrierung", F.Text)
                   Assert.Equal("Registrieren", F.Btn_Reg.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Reset_from_the_main_menu_empties_the_registration()
        Esegui(Sub()
                   Avvia()
                   ' Reset empties the registration's call and sets its year to 0.
                   Forms.Frm_Main.tsm_Azzera.PerformClick()
                   Dim X_Row As DataRow = Sql("Cota_Log", "SELECT * FROM TAB_REGI").Rows(0)
                   Assert.Equal("", X_Row("CALL_REG"))
                   Assert.Equal(0, CInt(X_Row("ABI_YEAR")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Help_keys_and_menus_run()
        Esegui(Sub()
                   Dim F As Frm_Regist = Regist()
                   ' The help keys and menus only have to run without error, and the help file
                   ' path ends with the program's help file.
                   Premi(F, Keys.F1)
                   Premi(F, Keys.F1 Or Keys.Shift)
                   Dim L As Frm_Log_Hunt = Forms.Frm_Log_Hunt
                   L.Show()
                   Premi(L, Keys.F1)
                   L.tsm_Guida.PerformClick()
                   L.tsm_Guida_Ind.PerformClick()
                   L.Tsm_Rules.PerformClick()
                   Assert.EndsWith("Cota2023.chm", X_Help_File)
               End Sub)
    End Sub

    ''' <summary>R7: untouched, the registration window ends the program after 60 s.</summary>
    <Fact>
    Public Sub Untouched_registration_ends_the_program_after_a_minute()
        ' Every file of the test output folder is copied to a new temporary folder so the program
        ' runs on its own copy.
        Dim X_Dir As String = Path.Combine(Path.GetTempPath(), "cota_run_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(X_Dir)
        For Each X_F As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            File.Copy(X_F, Path.Combine(X_Dir, Path.GetFileName(X_F)))
        Next
        Dim X_Watch As Stopwatch = Stopwatch.StartNew()
        ' Ending the program ends the process that runs it, so it is started as a separate process
        ' under mono.
        Dim X_Prog As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(X_Dir, "Cota2023.exe") & """") With {.UseShellExecute = False})
        ' The program has 90 seconds to end by itself; otherwise it is killed and the test fails.
        Dim X_Ended As Boolean = X_Prog.WaitForExit(90000)
        If Not X_Ended Then X_Prog.Kill()
        Assert.True(X_Ended)
        Assert.Equal(0, X_Prog.ExitCode)
        ' Ending in 55 to 90 seconds shows the exit came from the one-minute wait.
        Assert.InRange(X_Watch.Elapsed.TotalSeconds, 55, 90)
    End Sub

End Class
