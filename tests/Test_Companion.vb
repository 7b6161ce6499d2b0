''' <summary>The hunter's log's companion windows: call suggestions (Frm_Call_Sugg) and backup (Frm_Back).</summary>
Public Class Test_Companion

    <Fact>
    Public Sub Suggestions_list_the_activators_of_the_first_letters_and_a_click_finds_one()
        Esegui(Sub()
                   Attivatore("IQ1AAA")
                   Attivatore("IQ1BBB")
                   Attivatore("IZ5CCC")
                   ' Of the three activators only IQ1AAA and IQ1BBB start with IQ1, and moving
                   ' IQ1BBB's enabling year back one year leaves a single match for the later row
                   ' count.
                   Sql("Cota_Log", "UPDATE DIR_ATT SET YEAR_ABIL = @p0 WHERE CALL = 'IQ1BBB'", Anno - 1)
                   Imposta("Suggerisci_Call", "True")
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   Dim S As Frm_Call_Sugg = Forms.Frm_Call_Sugg
                   Assert.True(S.Visible)
                   ' The suggestion window opens beside the log, with its corner 548 pixels right
                   ' of and 96 pixels below the log's corner.
                   Assert.Equal(New Point(F.Left + 548, F.Top + 96), S.Location)
                   Digita(F.txt_Cerc_Hu, "P/IQ1")
                   ' Only the part after the "P/" prefix reaches the suggestion search box.
                   Assert.Equal("IQ1", S.Txt_Ric.Text)
                   Assert.Equal(1, S.Dgv_Call.RowCount)
                   ' Five backspaces erase the five characters of "P/IQ1", and "IZ" then leaves
                   ' IZ5CCC as the only match.
                   Digita(F.txt_Cerc_Hu, Chr(8) & Chr(8) & Chr(8) & Chr(8) & Chr(8) & "IZ")
                   Assert.Equal(1, S.Dgv_Call.RowCount)
                   ' A click on a suggestion runs the same search as typing the call, so the
                   ' activator's data load and Save is enabled.
                   Clic(S.Dgv_Call, 0, 0)
                   Assert.Equal("IZ5CCC", F.txt_Cerc_Hu.Text)
                   Assert.Equal("Anna", F.txt_Ope_Hu.Text)
                   Assert.True(F.btn_Sav_Hu.Enabled)

                   F.btn_Exit_Hu.PerformClick()
                   ' Closing the log also disposes the suggestion window.
                   Assert.True(S.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Backup_copies_both_databases_into_the_backup_folder()
        Esegui(Sub()
                   Dim F As Frm_Log_Hunt = Apri_Log()
                   X_Backup = True
                   Dim X_Shown As String = ""
                   ' The handler is set before the menu click so it is in place when the backup
                   ' window opens; it keeps the message and closes the window.
                   Quando_Aperto(Of Frm_Back)(Sub(b)
                                                 X_Shown = b.Lbl_Back.Text
                                                 b.Btn_Exi.PerformClick()
                                             End Sub)
                   F.Tsm_Back.PerformClick()
                   ' Sorting the names puts the Book_1 copy first and the Cota_Log copy second,
                   ' which the two pattern checks rely on.
                   Dim X_Copies() As String = Directory.GetFiles(Path.Combine(Cartella, "Backup")).Select(Function(c) Path.GetFileName(c)).OrderBy(Function(c) c).ToArray()
                   Assert.Equal(2, X_Copies.Length)
                   Assert.Matches("^Book_1_\d{8}_\d{6}\.sdf$", X_Copies(0))
                   Assert.Matches("^Cota_Log_\d{8}_\d{6}\.sdf$", X_Copies(1))
                   Assert.Contains(X_Copies(1), X_Shown)
                   Assert.Equal(File.ReadAllBytes(Path.Combine(Cartella, "Book_1.sdf")), File.ReadAllBytes(Path.Combine(Cartella, "Backup", X_Copies(0))))
                   Assert.False(X_Backup)
               End Sub)
    End Sub

End Class
