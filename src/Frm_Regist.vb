' Registration form where the operator enters a callsign, the code fills in operator details and
' the user saves them as the single registration record. A search looks the callsign up in the
' Book_1 database (DIR_HUNT) first, then in the enabled entries of DIR_ATT in Cota_Log, and
' finally through the QRZ routines. A successful or failed search moves the buttons from search
' mode into review mode, and Btn_Clea moves them back. Both connections are opened lazily by
' whichever routine first needs them and stay open until FormClosed. X_Error is the shared result
' flag that each lookup sets and the caller then tests.
Imports System.Data.SqlServerCe
Imports OM_Gen_Lang
Imports img_Gen
Imports Om_Flag

Public Class Frm_Regist


    ''' <summary>
    ''' Opened on first use by Legge_Dir, Legge_Qrz, Salva_Regis or Azzera_Regis, and closed only in
    ''' FormClosed, so consecutive queries reuse one open connection.
    ''' </summary>
    Private X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Used by Legge_Book, Legge_Pos and Salva_Pos under the same open-once rule as X_Con_Dbl.
    ''' </summary>
    Private X_Con_Dbb As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Only Btn_Reg_Click sets this to True, and FormClosing cancels every close while it is False,
    ''' so saving is the only path that closes the form through Close.
    ''' </summary>
    Private X_Esci As Boolean = False
    Private X_Pos_Form_X, X_Pos_Form_Y As Integer
    Private X_Form_Pos_X, X_Form_Pos_Y As Integer
    Private X_Form_Num As Integer = 1    'Numero del form chiamante 
    Private X_Cmd As SqlCeCommand
    Private X_Cer_Reg As String
    Private X_Code_A As String


    Private Sub Frm_Regist_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        X_Con_Dbl.Close()
        X_Con_Dbb.Close()
        Me.Dispose()
    End Sub

    Private Sub Frm_Regist_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The title-bar close button and Alt+F4 are therefore ignored until a registration has
        ' been saved.
        If X_Esci = False Then e.Cancel = True

    End Sub

    Private Sub Frm_Regist_KeyDown(ByVal sender As System.Object,
            ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            ' e.Shift is a Boolean, so when Shift is held (True = -1) this evaluates to Keys.F1
            ' and Shift+F1 matches here; without Shift it evaluates to 0.
            Case e.Shift And Keys.F1

                ' The help file is opened only for Italian (offset 0); the other languages do
                ' nothing.
                If X_Lang_Value = 0 Then
                    Call Apre_CHM("Indice.htm", Me)
                Else
                End If

            Case Keys.F1
                'Aiuto in linea

                If X_Lang_Value = 0 Then
                    Call Apre_CHM("Indice.htm", Me)
                Else
                End If

            Case Keys.F2


            Case Keys.F3


            Case Keys.F4


            Case Keys.F5


            Case Keys.F6


            Case Keys.F7


            Case Keys.F8


            Case Keys.F10


            Case Keys.F11


            Case Keys.F12


            Case Keys.Escape


        End Select

    End Sub


    Private Sub Frm_Regist_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Checking a radio button raises its CheckedChanged handler, which writes the same value
        ' back into X_Lang_Value and already loads the strings once before the explicit call
        ' below.
        Select Case X_Lang_Value
            Case 0
                Rdb_Ita.Checked = True
            Case 1000
                Rdb_Eng.Checked = True
            Case 2000
                Rdb_Fra.Checked = True
            Case 3000
                Rdb_Esp.Checked = True
            Case 4000
                Rdb_Ted.Checked = True
        End Select

        Assegna_Img()

        ' Resource keys are "String" plus the base number plus the language offset, e.g. title 180
        ' in English (1000) gives "String1180".
        Call Assegna_Stringhe()

        Lbl_Data.Text = X_Data_Utc

    End Sub

    Private Sub Frm_Regist_LocationChanged(sender As System.Object, e As System.EventArgs) Handles Me.LocationChanged
        ' The position is copied into the local fields and into the shared X_Agg_Pos_X/Y so other
        ' code can read where this form currently is.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y


        'Aggiornamento Posizione Form
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y


    End Sub

    Private Sub Frm_Regist_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient is drawn only when the shared X_Color switch is on; otherwise the default
        ' background stays.
        If X_Color Then

            Dim X_ClrTop As Color = Color.Orange
            Dim X_ClrBottom As Color = Color.Yellow

            ' The vertical gradient goes from orange at the top edge to yellow at Me.Height, the
            ' full form height.
            Dim X_Grad_Back1 As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0),
                                                                                   New Point(0, Me.Height),
                                                                                   X_ClrTop,
                                                                                   X_ClrBottom)
            e.Graphics.FillRectangle(X_Grad_Back1, 0, 0, Me.Width, Me.Height)
            X_Grad_Back1.Dispose()


        End If

    End Sub

    Private Sub Frm_Regist_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Invalidating on resize makes Paint stretch the gradient over the new height.
        Me.Invalidate()
    End Sub

    Private Sub btn_Find_Click(sender As System.Object, e As System.EventArgs) Handles btn_Find.Click

        ' Searches of fewer than 4 characters are ignored without any message.
        If txt_Find.TextLength < 4 Then
            Exit Sub
        End If

        ' Stopping the auto-close timer gives the user unlimited time once a search has started.
        Tim_Close.Enabled = False

        'DataBook
        X_Error = False
        ' Each lookup first sets X_Error to True and clears it only when it reads a row, so the
        ' next source is tried only after the previous one found nothing.
        Call Legge_Book()
        If X_Error Then Call Legge_Dir()
        If X_Error Then
            X_Rice_Call = txt_Find.Text
            Call Legge_Qrz()
        End If

        ' Not found: registering is disabled and the user can only open the edit form (Btn_Mod) or
        ' clear.
        If X_Error Then
            Lbl_Call_R.Text = txt_Find.Text
            lbl_Reg_Avv.Text = "Nominativo non Trovato" & Chr(13) & _
                                 "Premi Aggiorna per Inserire" & Chr(13) & _
                                 "Oppure Pulisci"
            Btn_Reg.Enabled = False
            Txt_Oper.ReadOnly = True
            Txt_Gen.ReadOnly = True
            Txt_Country.ReadOnly = True
            Txt_Locat.ReadOnly = True
            Txt_Ema.ReadOnly = True
            txt_Find.Enabled = False
            btn_Find.Enabled = False
            Btn_Clea.Enabled = True
            Btn_Mod.Enabled = True
            Btn_Mod.Focus()
            Exit Sub
        Else
            ' Found: the fields are filled and the user can register, edit or clear; search stays
            ' disabled until Btn_Clea.
            Lbl_Call_R.Text = txt_Find.Text
            lbl_Reg_Avv.Text = "Controlla i dati e Registra Oppure" & Chr(13) & _
                                 "Premi Aggiorna per Modificare"
            Btn_Mod.Enabled = True
            Btn_Reg.Enabled = True
            Btn_Clea.Enabled = True
            btn_Find.Enabled = False
            txt_Find.Enabled = False
            Btn_Reg.Focus()
        End If


    End Sub

    Private Sub Btn_Reg_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Reg.Click

        ' Lbl_Call_R is filled only by a search, so this blocks registering before any callsign
        ' has been looked up.
        If Lbl_Call_R.Text.Length < 4 Then Exit Sub

        Call Salva_Regis()
        ' On a failed save the form stays open and Tim_Close is left in whatever state it was in.
        If X_Error Then Exit Sub

        Tim_Close.Stop()

        ' X_Backup is a shared flag that this form sets after a successful save; its use lies
        ' outside this form.
        X_Backup = True

        ' Setting X_Esci before Close lets FormClosing allow the close.
        X_Esci = True
        Me.Close()

    End Sub

    Private Sub Btn_Exi_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Exi.Click

        End

    End Sub

    Private Sub Btn_Mod_Click(sender As Object, e As System.EventArgs) Handles Btn_Mod.Click

        ' The form is hidden while the edit dialog is modal, then the search is rerun so the
        ' fields show the edited data.
        Me.Visible = False

        Frm_Pers_Dat.txt_Rice.Text = txt_Find.Text
        Frm_Pers_Dat.ShowDialog()

        ' btn_Find_Click exits at once if the text is under 4 characters, leaving the fields
        ' unchanged.
        Call btn_Find_Click(sender, e)

        Me.Visible = True

    End Sub

    Private Sub Btn_Clea_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Clea.Click

        ' Returns the buttons to search mode, the reverse of the states set in btn_Find_Click.
        Btn_Mod.Enabled = False
        Btn_Reg.Enabled = False
        Btn_Clea.Enabled = False
        btn_Find.Enabled = True
        txt_Find.Enabled = True
        lbl_Reg_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(179 + X_Lang_Value)))
        X_Rice_Call = ""
        Dim I As Integer
        ' Clears the 21 QRZ result slots (indices 0 to 20) so the next search cannot show leftover
        ' data.
        For I = 0 To 20
            X_QH_Str(I) = ""
        Next
        Lbl_Call_R.Text = ""
        Txt_Oper.Text = ""
        Txt_Gen.Text = ""
        Txt_Country.Text = ""
        Txt_Locat.Text = ""
        Txt_Ema.Text = ""
        txt_Find.Focus()

    End Sub

    ''' <summary>
    ''' Builds query text into the shared X_Sql array at the index given by X_Sc; callers then read
    ''' X_Sql at that same index.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        Select Case X_Sc

            Case 0
                'Ricerca Nominativo su DataBook
                X_Sql(0) = "SELECT * FROM DIR_HUNT "
                X_Sql(0) = X_Sql(0) & "WHERE CALL = @CALL "

            Case 1
                'Ricerca Nominativo su Attivatori
                X_Sql(1) = "SELECT * FROM DIR_ATT "
                X_Sql(1) = X_Sql(1) & "WHERE CODE_ABIL = 'Y' "
                X_Sql(1) = X_Sql(1) & "AND CALL = @CALL "

            ' The UPDATE has no WHERE clause, so it overwrites every row of TAB_REGI; the table is
            ' treated as holding one registration.
            Case 2
                'Registrazione Operatore
                X_Sql(2) = "UPDATE TAB_REGI SET "
                X_Sql(2) = X_Sql(2) & "CALL_REG = @CALL_REG,"
                X_Sql(2) = X_Sql(2) & "OPER_REG = @OPER_REG,"
                X_Sql(2) = X_Sql(2) & "GEN_MF = @GEN_MF,"
                X_Sql(2) = X_Sql(2) & "COUNTRY = @COUNTRY,"
                ' The date and the year are concatenated into the text; only the other fields go
                ' through parameters.
                X_Sql(2) = X_Sql(2) & "DATE_REG = '" & Trim(Lbl_Data.Text) & "',"
                X_Sql(2) = X_Sql(2) & "EMAIL = @EMAIL,"
                X_Sql(2) = X_Sql(2) & "ABI_YEAR = " & X_Year & ""

            ' Resets the registration fields to empty strings and zeros with the same table-wide
            ' UPDATE.
            Case 3
                'Azzera Registrazione
                X_Sql(3) = "UPDATE TAB_REGI SET "
                X_Sql(3) = X_Sql(3) & "CALL_REG = '',"
                X_Sql(3) = X_Sql(3) & "OPER_REG = '',"
                X_Sql(3) = X_Sql(3) & "GEN_MF = '',"
                X_Sql(3) = X_Sql(3) & "COUNTRY = '',"
                X_Sql(3) = X_Sql(3) & "DATE_REG = '0',"
                X_Sql(3) = X_Sql(3) & "EMAIL = '',"
                X_Sql(3) = X_Sql(3) & "ABI_YEAR = 0"

            Case 4

            Case 5

        End Select


    End Sub


    ''' <summary>
    ''' Each key is "String" &amp; Trim(Str(base + X_Lang_Value)); Trim removes the leading space
    ''' Str adds for positive numbers, e.g. Str(1179) is " 1179".
    ''' </summary>
    Private Sub Assegna_Stringhe()

        'Titoli e Aree aggiornati alla Versione 

        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(180 + X_Lang_Value)))
        lbl_Titolo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(180 + X_Lang_Value)))
        lbl_Call.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(183 + X_Lang_Value)))
        Lbl_Op.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        lbl_Reg_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(179 + X_Lang_Value)))
        Lbl_D.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(101 + X_Lang_Value)))
        Rdb_Ita.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_Value)))
        Rdb_Eng.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(14 + X_Lang_Value)))
        Rdb_Fra.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(18 + X_Lang_Value)))
        Rdb_Esp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(19 + X_Lang_Value)))
        Rdb_Ted.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(181 + X_Lang_Value)))
        Btn_Exi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(116 + X_Lang_Value)))
        Btn_Reg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(182 + X_Lang_Value)))
        Btn_Mod.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(186 + X_Lang_Value)))
        Btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))


    End Sub

    Private Sub Assegna_Img()

        btn_Find.Image = My.Resources.Resources.Find_04
        Pic_It.Image = My.Resources.Resources._248
        Pic_En.Image = My.Resources.Resources._223
        Pic_Fr.Image = My.Resources.Resources._227
        Pic_Sp.Image = My.Resources.Resources._281
        Pic_Te.Image = My.Resources.Resources._81

    End Sub

    ''' <summary>
    ''' Looks the callsign up in DIR_ATT, considering only rows where CODE_ABIL is 'Y'.
    ''' </summary>
    Private Sub Legge_Dir()

        X_Error = True

        Call Crea_Sql(1)
        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbl)
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Find.Text))
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        ' If several rows match, the fields end up holding the last one; any row clears X_Error.
        While X_Reader.Read

            Lbl_Call_R.Text = X_Reader("CALL").ToString()
            Txt_Oper.Text = X_Reader("OPER").ToString()
            Txt_Gen.Text = X_Reader("GEN_MF").ToString()
            ' The e-mail comes from EMAIL_ATT here, whereas Legge_Book reads EMAIL.
            Txt_Ema.Text = X_Reader("EMAIL_ATT").ToString()
            Txt_Country.Text = X_Reader("COUNTRY").ToString()
            Txt_Locat.Text = X_Reader("LOCATOR").ToString()
            X_Error = False

        End While
        X_Reader.Close()

    End Sub

    Private Sub Legge_Book()

        X_Error = True

        Call Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbb)
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Find.Text))
        If X_Con_Dbb.State = ConnectionState.Closed Then X_Con_Dbb.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_Reader.Read

            Lbl_Call_R.Text = X_Reader("CALL").ToString()
            Txt_Oper.Text = X_Reader("OPER").ToString()
            Txt_Gen.Text = X_Reader("GEN_MF").ToString()
            Txt_Ema.Text = X_Reader("EMAIL").ToString()
            Txt_Country.Text = X_Reader("COUNTRY").ToString()
            Txt_Locat.Text = X_Reader("LOCATOR").ToString()
            X_Error = False

        End While
        X_Reader.Close()



    End Sub

    ''' <summary>
    ''' Fallback lookup through the QRZ routines, after which the generation code is read from the
    ''' local TAB_OPE table by operator name.
    ''' </summary>
    Private Sub Legge_Qrz()

        X_Error = True

        ' Returns with X_Error still True when the search box is empty.
        If txt_Find.TextLength < 1 Then Exit Sub

        X_Q_Url = X_Imp_Data(10)
        QRZ_Data = New DataSet("Q_Data")

        'Legge nominativo
        If X_Qrz_is_Online Then
            Call Legge_Call_Q(X_Rice_Call)
        Else

            Call Login_Qrz()
            If Not X_Qrz_is_Online Then
                Exit Sub
            End If

            X_Qrz_Sc = X_Time_Code

            Call Legge_Call_Q(X_Rice_Call)

        End If

        ' The QRZ results arrive in the shared X_QH_Str array, with slot 1 feeding the operator
        ' field, slot 6 the locator and slot 7 the country.
        Txt_Oper.Text = X_QH_Str(1)
        Txt_Locat.Text = X_QH_Str(6)
        Txt_Country.Text = X_QH_Str(7)

        'Legge Generazione in DataBase
        X_Cmd = New SqlCeCommand("SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @NOME ", X_Con_Dbl)
        ' If() replaces a Nothing slot with an empty string; with no wildcards added, LIKE matches
        ' the name exactly unless the name itself contains wildcard characters.
        X_Cmd.Parameters.AddWithValue("@NOME", If(X_QH_Str(1), ""))
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()
        ' When several names match, the last row's GEN_COD wins.
        While X_Reader.Read
            Txt_Gen.Text = X_Reader("GEN_COD").ToString()
        End While
        X_Reader.Close()
        ' X_Regis_Call is set only when the shared QRZ error flag is clear.
        If X_Err_Qrz Then Exit Sub

        X_Regis_Call = True

        btn_Find.Enabled = False
        txt_Find.Enabled = False
        Btn_Reg.Focus()


    End Sub

    ''' <summary>
    ''' Writes the reviewed field values into TAB_REGI.
    ''' </summary>
    Private Sub Salva_Regis()

        X_Error = False

        Call Crea_Sql(2)
        Try
            X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbl)
            X_Cmd.Parameters.AddWithValue("@CALL_REG", Trim(Lbl_Call_R.Text))
            X_Cmd.Parameters.AddWithValue("@OPER_REG", Trim(Txt_Oper.Text))
            X_Cmd.Parameters.AddWithValue("@GEN_MF", Trim(Txt_Gen.Text))
            X_Cmd.Parameters.AddWithValue("@COUNTRY", Trim(Txt_Country.Text))
            X_Cmd.Parameters.AddWithValue("@EMAIL", Trim(Txt_Ema.Text))
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
        Catch ex As Exception
            X_Error = True
        End Try

        ' Scrive_Dat_Ini runs whether or not the update succeeded.
        Call Scrive_Dat_Ini()

    End Sub

    ''' <summary>
    ''' Public so other code can wipe the registration; it has no error handling, so a database
    ''' error propagates to the caller.
    ''' </summary>
    Public Sub Azzera_Regis()

        Call Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()


    End Sub


    Public Sub Controllo_Anno()

    End Sub

    ''' <summary>
    ''' Reads a stored form position and moves the form there; with no rows the current values of
    ''' X_Pos_Form_X/Y are used.
    ''' </summary>
    Private Sub Legge_Pos()

        Dim X_Reader As SqlCeDataReader

        Call Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbb)
        If X_Con_Dbb.State = ConnectionState.Closed Then X_Con_Dbb.Open()
        X_Reader = X_Cmd.ExecuteReader()

        While X_Reader.Read
            ' The columns are read as text and converted with CInt, so a non-numeric value throws.
            X_Pos_Form_X = CInt(X_Reader("POS_X").ToString())
            X_Pos_Form_Y = CInt(X_Reader("POS_Y").ToString())
        End While

        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)


    End Sub

    Private Sub Salva_Pos()

        Call Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbb)
        If X_Con_Dbb.State = ConnectionState.Closed Then X_Con_Dbb.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub

    Private Sub txt_Find_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Find.KeyPress
        'controlla o emenda il carattere immesso

        e.KeyChar = UCase(e.KeyChar)
        Dim X_Key As Short = Asc(e.KeyChar)

        ' A zero cannot be the first character of a callsign.
        If e.KeyChar = "0" And txt_Find.TextLength = 0 Then
            X_Key = 0
            ' Setting KeyChar to Chr(0) discards the keystroke.
            e.KeyChar = Chr(X_Key)
            Exit Sub
        End If

        ' Escape (27) and Ctrl+A (1) are swallowed.
        If X_Key = 27 Or X_Key = 1 Then
            X_Key = 0
            e.KeyChar = Chr(X_Key)
            Exit Sub
        End If


        ' Enter runs the search, which still requires at least 4 characters.
        If X_Key = 13 And txt_Find.TextLength > 0 Then
            X_Key = 0
            e.KeyChar = Chr(X_Key)
            Call btn_Find_Click(sender, e)
            Exit Sub
        End If

        ' Backspace is allowed only when there is text; on an empty box it falls through to the
        ' final rejection.
        If X_Key = 8 And txt_Find.TextLength > 0 Then
            e.KeyChar = Chr(X_Key)
            Exit Sub
        End If
        ''Accetta 0-9 A-Z a-z
        If X_Key > 47 And X_Key < 58 Then
            e.KeyChar = Chr(X_Key)
            Exit Sub
        End If

        If X_Key > 64 And X_Key < 91 Then
            e.KeyChar = Chr(X_Key)
            Exit Sub
        End If


        'Cancella il carattere immesso

        X_Key = 0
        e.KeyChar = Chr(X_Key)

    End Sub

    Private Sub txt_Find_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Find.TextChanged
        ' X_Cer_Reg mirrors the search box on every change.
        X_Cer_Reg = txt_Find.Text
    End Sub

    ''' <summary>
    ''' Each language button stores its offset in the shared X_Lang_Value (Italian 0, English 1000,
    ''' French 2000, Spanish 3000, German 4000) and reloads the captions.
    ''' </summary>
    Private Sub Rdb_Esp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rdb_Esp.CheckedChanged
        If Rdb_Esp.Checked = True Then
            X_Lang_Value = 3000
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Fra_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rdb_Fra.CheckedChanged
        If Rdb_Fra.Checked = True Then
            X_Lang_Value = 2000
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Eng_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rdb_Eng.CheckedChanged
        If Rdb_Eng.Checked = True Then
            X_Lang_Value = 1000
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Ita_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rdb_Ita.CheckedChanged
        If Rdb_Ita.Checked = True Then
            X_Lang_Value = 0
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Ted_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rdb_Ted.CheckedChanged
        If Rdb_Ted.Checked = True Then
            X_Lang_Value = 4000
            Call Assegna_Stringhe()
        End If
    End Sub

    ''' <summary>
    ''' When the timer fires before a search has disabled it, the whole application ends.
    ''' </summary>
    Private Sub Tim_Close_Tick(sender As System.Object, e As System.EventArgs) Handles Tim_Close.Tick


        End

    End Sub


    Private Sub Txt_Oper_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Oper.KeyPress

    End Sub

    Private Sub Txt_Oper_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Oper.TextChanged

    End Sub

    Private Sub Txt_Gen_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Gen.KeyPress

    End Sub

    Private Sub Txt_Gen_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Gen.TextChanged

    End Sub

    Private Sub Txt_Country_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Country.KeyPress

    End Sub

    Private Sub Txt_Country_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Country.TextChanged

    End Sub

    Private Sub Txt_Locat_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress

    End Sub

    Private Sub Txt_Locat_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Locat.TextChanged

    End Sub

    Private Sub Txt_Ema_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema.KeyPress

    End Sub

    Private Sub Txt_Ema_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Ema.TextChanged

    End Sub
End Class
