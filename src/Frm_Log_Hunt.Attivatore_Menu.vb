Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the call sign in txt_Cerc_Hu, either the whole text or its "/" parts in turn. The
    ''' result is left in X_Value_Attiv, with X_Error True when nothing matched.
    ''' </summary>
    Private Sub Legge_Attivator()                               'Procedura per la lettura dell'attivatore 
        Dim String_Call_Rem() As String                         'Dichiaro di un vettore che riceve la stringa semplificata per inserimento Reminders
        Dim Drd_Call_Sour As SqlCeDataReader                    'Dichiaro di un controllo del contenuto
        Dim Drd_Call_Att_Tre As SqlCeDataReader                 'Dichiaro di un controllo per l'attivatore /TRE
        Dim Drd_Call_Att_Qua As SqlCeDataReader                 'Dichiaro di un controllo per l'attivatore /QUA 
        Dim Drd_Call_Att_Cin As SqlCeDataReader                 'Dichiaro di un controllo per l'attivatore /CIN
        Dim Drd_Call_Att_Sei As SqlCeDataReader                 'Dichiaro di un controllo per l'attivatore /SEI
        String_Call_Rem = Split(txt_Cerc_Hu.Text, "/")          'Scompone la stringa inviata dal chiamante
        ' Clearing the slots first means a lookup that finds nothing leaves empty strings rather
        ' than the previous station's data.
        For X_Ind_Tbe As Integer = 0 To 20                      'Inizializza il vettore a spazi 
            X_Value_Attiv(X_Ind_Tbe) = ""                       'Inizializzazione alla stringa
        Next
        ' X_Stroke_Num decides how many "/" parts are tried. With 1 and no "/" only the whole text
        ' is tried; 2 must not exceed the number of "/" in txt_Cerc_Hu.Text, or String_Call_Rem(n)
        ' is read past its end. Any value other than 0, 1 or 2 runs no lookup: every X_Value_Attiv
        ' slot stays empty, and X_Error and X_At_Ok keep their previous values.
        Select Case X_Stroke_Num                                'Determina la lunghezza del vettore
            Case 0                                              ' Vettore nullo
                X_Rice = Trim(txt_Cerc_Hu.Text)                      'Inserisce il richiamo semplificato in variabile
                X_Error = True                                  'Ingresso in modalita errore
                ' Each attempt sets X_Rice, then calls Crea_Sql(1), then builds the command from
                ' X_Sql(1). Keep this order in every branch so the command is built after the part
                ' just chosen.
                Crea_Sql(1)                                     'Crea il codice sql per il nominativo senza attivatore
                X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                    X_Con_Dbl.Open()
                End If
                Drd_Call_Sour = X_Cmd_C.ExecuteReader           'Passa le righe alla variabile Drd
                ' If the query returns several rows, each row overwrites the slots, so the last
                ' row read is the one kept. X_Error is cleared as soon as a row is read. With no
                ' rows it stays True, and that is what the fallback branches below test.
                Do While Drd_Call_Sour.Read = True              'Legge le righe
                    ' Slot layout read by Assegna_Attivator: 4 and 5 both hold FLAG_CODE, 13 and
                    ' 14 CODE_PROG, 15 and 16 CODE_ATTIV, and 17 CODE_POINT.
                    X_Value_Attiv(1) = Drd_Call_Sour.Item("GEN_MF").ToString     'Codice M/MM/F
                    X_Value_Attiv(2) = Drd_Call_Sour.Item("OPER").ToString       'Operatore
                    X_Value_Attiv(3) = Drd_Call_Sour.Item("COUNTRY").ToString    'Paese
                    X_Value_Attiv(4) = Drd_Call_Sour.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                    X_Value_Attiv(5) = Drd_Call_Sour.Item("FLAG_CODE").ToString  'Path-File bandiera
                    X_Value_Attiv(6) = Drd_Call_Sour.Item("STATE").ToString      'Stato
                    X_Value_Attiv(7) = Drd_Call_Sour.Item("LOCATOR").ToString    'Locator
                    X_Value_Attiv(8) = Drd_Call_Sour.Item("EMAIL_ATT").ToString  'E-mail attivatore
                    X_Value_Attiv(9) = Drd_Call_Sour.Item("CAP").ToString        'Codice Postale
                    X_Value_Attiv(10) = Drd_Call_Sour.Item("CITY").ToString     'Città
                    X_Value_Attiv(11) = Drd_Call_Sour.Item("INDIR").ToString     'Indirizzo
                    X_Value_Attiv(12) = Drd_Call_Sour.Item("PROV_SIG").ToString  'Provincie USA
                    X_Value_Attiv(13) = Drd_Call_Sour.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(14) = Drd_Call_Sour.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(15) = Drd_Call_Sour.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(16) = Drd_Call_Sour.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(17) = Drd_Call_Sour.Item("CODE_POINT").ToString 'Codice Punti
                    ' X_At_Ok is only ever set to True here, never back to False, so a lookup that
                    ' finds nothing leaves the value from an earlier search.
                    X_At_Ok = True                                  'Attivatore OK
                    X_Error = False                             'Esce dalla modalita errore
                Loop
                Drd_Call_Sour.Close()
            ' With one "/" the parts are tried in order, and the first part that returns rows
            ' wins. For "AAA/BBB" the lookup runs on "AAA", and on "BBB" only if "AAA" found
            ' nothing. Unlike the case without "/", the parts are not trimmed.
            Case 1                                              'Vettore di 2 elementi
                X_Rice = String_Call_Rem(0)                     'Inserisce il richiamo semplificato in variabile
                X_Error = True                                  'Ingresso in modalita errore
                Crea_Sql(1)                                     'Crea il codice sql per il nominativo senza attivatore
                X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                    X_Con_Dbl.Open()
                End If
                Drd_Call_Att_Tre = X_Cmd_C.ExecuteReader        'Passa le righe alla variabile Drd
                Do While Drd_Call_Att_Tre.Read = True               'Legge le righe
                    X_Value_Attiv(1) = Drd_Call_Att_Tre.Item("GEN_MF").ToString     'Codice M/MM/F
                    X_Value_Attiv(2) = Drd_Call_Att_Tre.Item("OPER").ToString       'Operatore
                    X_Value_Attiv(3) = Drd_Call_Att_Tre.Item("COUNTRY").ToString    'Paese
                    X_Value_Attiv(4) = Drd_Call_Att_Tre.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                    X_Value_Attiv(5) = Drd_Call_Att_Tre.Item("FLAG_CODE").ToString 'Path-File bandiera
                    X_Value_Attiv(6) = Drd_Call_Att_Tre.Item("STATE").ToString      'Stato
                    X_Value_Attiv(7) = Drd_Call_Att_Tre.Item("LOCATOR").ToString    'Locator
                    X_Value_Attiv(8) = Drd_Call_Att_Tre.Item("EMAIL_ATT").ToString  'E-mail attivatore
                    X_Value_Attiv(9) = Drd_Call_Att_Tre.Item("CAP").ToString        'Codice Postale
                    X_Value_Attiv(10) = Drd_Call_Att_Tre.Item("CITY").ToString     'Città
                    X_Value_Attiv(11) = Drd_Call_Att_Tre.Item("INDIR").ToString     'Indirizzo
                    X_Value_Attiv(12) = Drd_Call_Att_Tre.Item("PROV_SIG").ToString  'Provincie USA
                    X_Value_Attiv(13) = Drd_Call_Att_Tre.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(14) = Drd_Call_Att_Tre.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(15) = Drd_Call_Att_Tre.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(16) = Drd_Call_Att_Tre.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(17) = Drd_Call_Att_Tre.Item("CODE_POINT").ToString 'Codice Punti
                    X_At_Ok = True                                  'Attivatore OK
                    X_Error = False                             'Esce dalla modalita errore
                Loop
                Drd_Call_Att_Tre.Close()
                If X_Error = True And UBound(String_Call_Rem) > 0 Then 'Se in modalita errore
                    X_Rice = String_Call_Rem(1)                 'Inserisce il richiamo semplificato in variabile
                    Crea_Sql(1)                                 'Crea il codice sql per il nominativo con il nuovo attivatore
                    X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                    If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                        X_Con_Dbl.Open()
                    End If
                    Drd_Call_Att_Qua = X_Cmd_C.ExecuteReader    'Passa le righe alla variabile Drd
                    Do While Drd_Call_Att_Qua.Read = True           'Legge le righe
                        X_Value_Attiv(1) = Drd_Call_Att_Qua.Item("GEN_MF").ToString     'Codice M/MM/F
                        X_Value_Attiv(2) = Drd_Call_Att_Qua.Item("OPER").ToString       'Operatore
                        X_Value_Attiv(3) = Drd_Call_Att_Qua.Item("COUNTRY").ToString    'Paese
                        X_Value_Attiv(4) = Drd_Call_Att_Qua.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                        X_Value_Attiv(5) = Drd_Call_Att_Qua.Item("FLAG_CODE").ToString 'Path-File bandiera
                        X_Value_Attiv(6) = Drd_Call_Att_Qua.Item("STATE").ToString      'Stato
                        X_Value_Attiv(7) = Drd_Call_Att_Qua.Item("LOCATOR").ToString    'Locator
                        X_Value_Attiv(8) = Drd_Call_Att_Qua.Item("EMAIL_ATT").ToString  'E-mail attivatore
                        X_Value_Attiv(9) = Drd_Call_Att_Qua.Item("CAP").ToString        'Codice Postale
                        X_Value_Attiv(10) = Drd_Call_Att_Qua.Item("CITY").ToString     'Città
                        X_Value_Attiv(11) = Drd_Call_Att_Qua.Item("INDIR").ToString     'Indirizzo
                        X_Value_Attiv(12) = Drd_Call_Att_Qua.Item("PROV_SIG").ToString  'Provincie USA
                        X_Value_Attiv(13) = Drd_Call_Att_Qua.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(14) = Drd_Call_Att_Qua.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(15) = Drd_Call_Att_Qua.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(16) = Drd_Call_Att_Qua.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(17) = Drd_Call_Att_Qua.Item("CODE_POINT").ToString 'Codice Punti
                        X_At_Ok = True                                  'Attivatore OK
                        X_Error = False                             'Esce dalla modalita errore
                    Loop
                    Drd_Call_Att_Qua.Close()
                End If
            ' With two "/" up to three lookups run, each only while X_Error is still True. For
            ' "AAA/BBB/CCC" the order is "AAA", then "BBB", then "CCC", and the first hit ends the
            ' chain.
            Case 2                                              'Vettore di 3 elementi
                X_Rice = String_Call_Rem(0)                     'Inserisce il richiamo semplificato in variabile
                X_Error = True                                  'Ingresso in modalita errore
                Crea_Sql(1)                                     'Crea il codice sql per il nominativo senza attivatore
                X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                    X_Con_Dbl.Open()
                End If
                Drd_Call_Att_Cin = X_Cmd_C.ExecuteReader        'Passa le righe alla variabile Drd
                Do While Drd_Call_Att_Cin.Read = True               'Legge le righe
                    X_Value_Attiv(1) = Drd_Call_Att_Cin.Item("GEN_MF").ToString     'Codice M/MM/F
                    X_Value_Attiv(2) = Drd_Call_Att_Cin.Item("OPER").ToString       'Operatore
                    X_Value_Attiv(3) = Drd_Call_Att_Cin.Item("COUNTRY").ToString    'Paese
                    X_Value_Attiv(4) = Drd_Call_Att_Cin.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                    X_Value_Attiv(5) = Drd_Call_Att_Cin.Item("FLAG_CODE").ToString 'Path-File bandiera
                    X_Value_Attiv(6) = Drd_Call_Att_Cin.Item("STATE").ToString      'Stato
                    X_Value_Attiv(7) = Drd_Call_Att_Cin.Item("LOCATOR").ToString    'Locator
                    X_Value_Attiv(8) = Drd_Call_Att_Cin.Item("EMAIL_ATT").ToString  'E-mail attivatore
                    X_Value_Attiv(9) = Drd_Call_Att_Cin.Item("CAP").ToString        'Codice Postale
                    X_Value_Attiv(10) = Drd_Call_Att_Cin.Item("CITY").ToString     'Città
                    X_Value_Attiv(11) = Drd_Call_Att_Cin.Item("INDIR").ToString     'Indirizzo
                    X_Value_Attiv(12) = Drd_Call_Att_Cin.Item("PROV_SIG").ToString  'Provincie USA
                    X_Value_Attiv(13) = Drd_Call_Att_Cin.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(14) = Drd_Call_Att_Cin.Item("CODE_PROG").ToString 'Codice programma
                    X_Value_Attiv(15) = Drd_Call_Att_Cin.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(16) = Drd_Call_Att_Cin.Item("CODE_ATTIV").ToString 'Codice Attivatore
                    X_Value_Attiv(17) = Drd_Call_Att_Cin.Item("CODE_POINT").ToString 'Codice Punti
                    X_At_Ok = True                                  'Attivatore OK
                    X_Error = False                             'Esce dalla modalita errore
                Loop
                Drd_Call_Att_Cin.Close()
                If X_Error = True Then                          'Se in modalita errore
                    X_Rice = String_Call_Rem(1)                 'Inserisce il richiamo semplificato in variabile
                    Crea_Sql(1)                                 'Crea il codice sql per il nominativo senza attivatore
                    X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                    If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                        X_Con_Dbl.Open()
                    End If
                    Drd_Call_Att_Cin = X_Cmd_C.ExecuteReader    'Passa le righe alla variabile Drd
                    Do While Drd_Call_Att_Cin.Read = True           'Legge le righe
                        X_Value_Attiv(1) = Drd_Call_Att_Cin.Item("GEN_MF").ToString     'Codice M/MM/F
                        X_Value_Attiv(2) = Drd_Call_Att_Cin.Item("OPER").ToString       'Operatore
                        X_Value_Attiv(3) = Drd_Call_Att_Cin.Item("COUNTRY").ToString    'Paese
                        X_Value_Attiv(4) = Drd_Call_Att_Cin.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                        X_Value_Attiv(5) = Drd_Call_Att_Cin.Item("FLAG_CODE").ToString 'Path-File bandiera
                        X_Value_Attiv(6) = Drd_Call_Att_Cin.Item("STATE").ToString      'Stato
                        X_Value_Attiv(7) = Drd_Call_Att_Cin.Item("LOCATOR").ToString    'Locator
                        X_Value_Attiv(8) = Drd_Call_Att_Cin.Item("EMAIL_ATT").ToString  'E-mail attivatore
                        X_Value_Attiv(9) = Drd_Call_Att_Cin.Item("CAP").ToString        'Codice Postale
                        X_Value_Attiv(10) = Drd_Call_Att_Cin.Item("CITY").ToString     'Città
                        X_Value_Attiv(11) = Drd_Call_Att_Cin.Item("INDIR").ToString     'Indirizzo
                        X_Value_Attiv(12) = Drd_Call_Att_Cin.Item("PROV_SIG").ToString  'Provincie USA
                        X_Value_Attiv(13) = Drd_Call_Att_Cin.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(14) = Drd_Call_Att_Cin.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(15) = Drd_Call_Att_Cin.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(16) = Drd_Call_Att_Cin.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(17) = Drd_Call_Att_Cin.Item("CODE_POINT").ToString 'Codice Punti
                        X_At_Ok = True                                  'Attivatore OK
                        X_Error = False                             'Esce dalla modalita errore
                    Loop
                    Drd_Call_Att_Cin.Close()
                End If
                If X_Error = True Then                          'Se in modalita errore
                    X_Rice = String_Call_Rem(2)                 'Inserisce il richiamo semplificato in variabile
                    Crea_Sql(1)                                 'Crea il codice sql per il nominativo senza attivatore
                    X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_Dbl) 'Crea il Command
                    If X_Con_Dbl.State = ConnectionState.Closed Then 'Se la connessione è chiusa apre la connessione
                        X_Con_Dbl.Open()
                    End If
                    Drd_Call_Att_Sei = X_Cmd_C.ExecuteReader    'Passa le righe alla variabile Drd
                    Do While Drd_Call_Att_Sei.Read = True           'Legge le righe
                        X_Value_Attiv(1) = Drd_Call_Att_Sei.Item("GEN_MF").ToString     'Codice M/MM/F
                        X_Value_Attiv(2) = Drd_Call_Att_Sei.Item("OPER").ToString       'Operatore
                        X_Value_Attiv(3) = Drd_Call_Att_Sei.Item("COUNTRY").ToString    'Paese
                        X_Value_Attiv(4) = Drd_Call_Att_Sei.Item("FLAG_CODE").ToString  'Codice paese per bandiera
                        X_Value_Attiv(5) = Drd_Call_Att_Sei.Item("FLAG_CODE").ToString 'Path-File bandiera
                        X_Value_Attiv(6) = Drd_Call_Att_Sei.Item("STATE").ToString      'Stato
                        X_Value_Attiv(7) = Drd_Call_Att_Sei.Item("LOCATOR").ToString    'Locator
                        X_Value_Attiv(8) = Drd_Call_Att_Sei.Item("EMAIL_ATT").ToString  'E-mail attivatore
                        X_Value_Attiv(9) = Drd_Call_Att_Sei.Item("CAP").ToString        'Codice Postale
                        X_Value_Attiv(10) = Drd_Call_Att_Sei.Item("CITY").ToString     'Città
                        X_Value_Attiv(11) = Drd_Call_Att_Sei.Item("INDIR").ToString     'Indirizzo
                        X_Value_Attiv(12) = Drd_Call_Att_Sei.Item("PROV_SIG").ToString  'Provincie USA
                        X_Value_Attiv(13) = Drd_Call_Att_Sei.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(14) = Drd_Call_Att_Sei.Item("CODE_PROG").ToString 'Codice programma
                        X_Value_Attiv(15) = Drd_Call_Att_Sei.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(16) = Drd_Call_Att_Sei.Item("CODE_ATTIV").ToString 'Codice Attivatore
                        X_Value_Attiv(17) = Drd_Call_Att_Sei.Item("CODE_POINT").ToString 'Codice Punti
                        X_At_Ok = True                                  'Attivatore OK
                        X_Error = False                             'Esce dalla modalita errore
                    Loop
                    Drd_Call_Att_Sei.Close()
                End If
        End Select                                              'Uscita    
    End Sub                                                     'Uscita

    ''' <summary>
    ''' X_Sc 0 copies every looked-up value to the form. X_Sc 1 refreshes only the station code and
    ''' keeps X_Code_Prog_Use and X_Cod_Point from the previous call, and the checks below still use
    ''' them. Any other value changes no field but still runs the checks.
    ''' </summary>
    Private Sub Assegna_Attivator(X_Sc As Integer)              'Procedura per l'associazione dei vari valori
        Select Case X_Sc                                        'Selezione dell'entrata
            Case 0
                txt_Oy_Hu.Text = X_Value_Attiv(1)               'Codice M/MM/F 
                txt_Ope_Hu.Text = X_Value_Attiv(2)              'Operatore
                Txt_Cou_Hu.Text = X_Value_Attiv(3)              'Paese
                Txt_Fl.Text = X_Value_Attiv(4)                  'Codice paese per bandiera
                X_Flag = X_Value_Attiv(5)                       'Path-File bandiera
                Txt_Stat.Text = X_Value_Attiv(6)                'Stato
                Txt_Loc_Hu.Text = X_Value_Attiv(7)              'Locator
                Lbl_Ema.Text = X_Value_Attiv(8)                 'E-mail attivatore
                Lbl_Cap.Text = X_Value_Attiv(9)                 'Codice Postale
                Txt_Cit.Text = X_Value_Attiv(10)                'Città
                Txt_Qth.Text = X_Value_Attiv(11)                'Indirizzo
                Txt_Pv_Re.Text = X_Value_Attiv(12)              'Provincie USA
                Lbl_Prg_YN.Text = X_Value_Attiv(13)             'Codice programma
                X_Code_Prog_Use = X_Value_Attiv(14)              'Codice programma
                Lbl_Cod_St.Text = X_Value_Attiv(15)             'Codice Attivatore
                ' After a lookup that found nothing slot 16 holds an empty string, which Val turns
                ' into 0, so the unknown-call warning can follow.
                X_Cod_Point = Val(X_Value_Attiv(16))            'Codice Punti
                X_Pun_Cod_Use = Val(X_Value_Attiv(16))          'Codice Punti
            Case 1
                Lbl_Cod_St.Text = X_Value_Attiv(15)             'Codice Attivatore
        End Select
        ' Both branches reset the circled progressive to "0". Only whether it can be edited
        ' depends on the program code, with "N" meaning locked.
        If X_Code_Prog_Use = "N" Then                           'Se non deve essere cerchiato il progressivo
            txt_Prog_ric_Hu.Text = "0"                          'Azzera la variabile del progressivo cerchiato
            txt_Prog_ric_Hu.Enabled = False                     'Disabilita il controllo
        Else                                                    'Altrimenti
            txt_Prog_ric_Hu.Text = "0"                          'Azzera la variabile del progressivo cerchiato
            txt_Prog_ric_Hu.Enabled = True                      'Abilita il controllo
        End If
        ' The joker button is usable only when the points code is exactly 3. Any other code
        ' disables it.
        If X_Cod_Point = 3 Then                                 'Se il codice punti è 3
            Btn_J_Ok.Enabled = True                             'Abilita il controllo
        Else                                                    'Altrimenti
            Btn_J_Ok.Enabled = False                            'Disabilita il controllo
        End If
    End Sub                                                     'Uscita

    ''' <summary>
    ''' Selecting a logged contact loads it into both row arrays. It then either flags it as deleted
    ''' or locks the entry controls and enables modify, view and, for the last row only, delete.
    ''' </summary>
    Private Sub Dgv_Log_H_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Log_H.CellClick


        If Dgv_Log_H.RowCount < 1 Then Exit Sub                 'Se righe assenti esce

        ' Band, mode, frequency and date are stored only on the first click while X_Vis is False.
        ' Later clicks on other rows therefore keep the values from before editing began. Slot 4
        ' is not written here, and the array needs at least 6 slots.
        If X_Vis = False Then                                   'Se i valori non sono ancora stati salvati
            X_B_M_Qrg(0) = cmb_Band_Hu.Text                     'Banda
            X_B_M_Qrg(1) = cmb_Mod_Hu.Text                      'Modo
            X_B_M_Qrg(2) = lbl_Mh.Text                          'Qrg Base
            X_B_M_Qrg(3) = Txt_Qrg_K.Text                       'Qrg Kurz
            X_B_M_Qrg(5) = dtp_Data.Text                        'Data Qso
        End If
        X_Vis = True
        If X_Sugg_Call = True Then                              'Se l'opzione è presente
            ' While a logged row is selected, the suggestion grid is disabled so its selection
            ' cannot change. This applies only when the suggestion option is on.
            Frm_Call_Sugg.Dgv_Call.Enabled = False              'Disabilita lo spostamento
        End If
        X_Dat_Att = dtp_Data.Text                               'Recupera la data cliccata

        ' Both arrays start as identical copies of the clicked row. Every cell must hold a value,
        ' since a cell with no value cannot be turned into a string.
        For X_Cou As Integer = 0 To Dgv_Log_H.ColumnCount - 1   'Ciclo di lettura della riga selezionata
                X_Row_Old(X_Cou) = _
                    Dgv_Log_H.CurrentRow.Cells(X_Cou).Value.ToString     'Carica il vettore "RowOld"
                X_Row_New(X_Cou) = _
                    Dgv_Log_H.CurrentRow.Cells(X_Cou).Value.ToString     'Carica il vettore "RowNew"
            Next                                                         'Prossima
            X_Tim_Aut = False                                            'Inbibisce le brutte sorprese
            Assegna_Old(1)                                          'Esamina la riga selezionata
            ' A row marked "Del" in column 1 only shows the warning and blocks Btn_Ann. No other
            ' control is locked or unlocked for it.
            If X_Row_Old(1) = "Del" Then                            'Se il nominativo è stato eliminato
                lbl_Avv_Hu.BackColor = Color.Yellow                  'Assegna il colore Giallo
                ' Str puts a leading space before positive numbers, hence Trim. With X_Lang_Value
                ' 0 the key is "String286", with 1 it is "String287", so each language's text must
                ' sit at 286 plus its language value.
                lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(286 + X_Lang_Value))) 'Riga eliminata
                Btn_Ann.Enabled = False                              'Disabilita l'aggiornamento
            Else                                                    'Altrimenti
                lbl_Avv_Hu.Text = ""                                 'Azzera la label
                lbl_Avv_Hu.BackColor = Color.White                   'Colore bianco
                Btn_Ann.Enabled = True                               'Abilita l'aggiornamento
                btn_Find_Hu.Enabled = False                          'Disabilita la seconda ricerca
                btn_Modif_Hu.Enabled = True                          'Abilita il tasto di modifica
                btn_Vedi_Hu.Enabled = True                           'Abilita il bottone di visualizzazione
                Btn_Date_H.Enabled = False                           'Disabilita il modifica data
                cmb_Band_Hu.Enabled = False                          'Formalizazione di modifica della Banda
                cmb_Mod_Hu.Enabled = False                           'Formalizazione di modifica del Modo
                txt_Prog_ric_Hu.Enabled = False                      'Formalizazione di modifica del Progressivo 
                txt_Cerc_Hu.Enabled = False                          'Formalizazione di modifica del Richiamo
                btn_Sav_Hu.Enabled = False                           'Formalizazione di modifica del tasto Salva
                btn_Qrg.Enabled = False                              'Formalizazione di modifica della Qrg
                Btn_J_Ok.Enabled = False                             'Formalizazione di modifica del Jolly
                dtp_Data.Enabled = False                             'Formalizazione di modifica della Data
                Lbl_H_L.Enabled = False                              'Disabilitazione del Labels di Aggiorna Time Online
                Lbl_M_L.Enabled = False                              'Disabilitazione del Labels di Aggiorna Time Online
                Lbl_S_L.Enabled = False                              'Disabilitazione del Labels di Aggiorna Time Online

                ' Column 0 is compared with the row count, so only the row whose number equals the
                ' count can be deleted. With 12 rows, only row 12 qualifies.
                If X_Row_Old(0) = Dgv_Log_H.RowCount Then            'Se riga è l'ultima del log
                    btn_Del_Hu.Enabled = True                        'Abilita il bottone di cancellazione da dbase
                    Btn_Ann.Enabled = True                           'Abilita l'aggiornamento

                Else                                                 'Altrimenti
                    btn_Del_Hu.Enabled = False                       'Disabilita il bottone di cancellazione da dbase
                    ' For any other row, the final state of Btn_Ann is decided by column 14 just
                    ' below: "N" leaves it enabled, anything else disables it.
                    Btn_Ann.Enabled = True                           'Abilita l'aggiornamento

                    If X_Row_Old(14) = "N" Then                      'Se il ripetitore non va modificato
                        Btn_Ann.Enabled = True                       'Attiva la modifica
                    Else                                             'Altrimenti
                        Btn_Ann.Enabled = False                      'Disattiva la modifica
                    End If
                End If
                Dgv_Log_H.Focus()                                    'Da il focus
            End If
    End Sub

    Private Sub Dgv_Log_H_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Log_H.CellContentClick

    End Sub

    Private Sub tsm_Guida_Click(sender As Object, e As EventArgs) Handles tsm_Guida.Click
        If X_Lang_Value = 0 Then                                'Se la lingua è quella italiana
            Apre_CHM("NuovoQso.htm", Me)                  'Help su NuovoQso
        Else

        End If
    End Sub

    Private Sub tsm_Inf_Click(sender As Object, e As EventArgs) Handles tsm_Inf.Click

    End Sub

    Private Sub Tsm_Back_Click(sender As Object, e As EventArgs) Handles Tsm_Back.Click
        Frm_Back.ShowDialog()
    End Sub

    Private Sub tsm_Esci_Click(sender As Object, e As EventArgs) Handles tsm_Esci.Click
        btn_Exit_Hu_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Checked is flipped here by hand, so CheckOnClick on this menu item must stay off. Otherwise
    ''' the two flips cancel and the option never changes.
    ''' </summary>
    Private Sub Tsm_Sugg_Call_Click(sender As Object, e As EventArgs) Handles Tsm_Sugg_Call.Click
        If Tsm_Sugg_Call.Checked = True Then                    'Se il controllo è selezionato
            X_Sugg_Call = False                                 'Disattiva l'evento
            Tsm_Sugg_Call.Checked = False                       'Annullla la selezione del programma
        Else                                                    'Altrimenti
            X_Sugg_Call = True                                  'Attiva l'evento
            Tsm_Sugg_Call.Checked = True                        'Assegna il check al programma
        End If
        If X_Sugg_Call = True Then                              'Se l'opzione è attiva
            ' The grid gives up 170 pixels of width (690 to 520) to make room for the suggestion
            ' window. The height stays 173 in both states.
            Me.Dgv_Log_H.Size = New Size(520, 173)              'Retrecia il datagrid
            Frm_Call_Sugg.Visible = True                        'Attiva la visualizzazione del contollo
            ' Showing the suggestion window activates it, so this form is activated again to keep
            ' input here.
            Me.Activate()                                       'Attiva il form originario
        Else                                                    'Se l'opzione è disattiva
            Frm_Call_Sugg.Visible = False                       'Disattiva il controllo
            Me.Dgv_Log_H.Size = New Size(690, 173)              'Riazzera la dimenzione del datagrid
        End If
        ' The form is cleared on every toggle, whether the option is turned on or off.
        btn_Clea_Hu_Click(sender, e)                            'Azzera il tutto
    End Sub

    Private Sub tsm_Guida_Ind_Click(sender As Object, e As EventArgs) Handles tsm_Guida_Ind.Click
        Apre_CHM("Indice.htm", Me)
    End Sub

    Private Sub Tsm_Rules_Click(sender As Object, e As EventArgs) Handles Tsm_Rules.Click
        Apre_CHM("RegolamentoHunters.htm", Me)
    End Sub

    Private Sub Tim_Log_W_Tick(sender As Object, e As EventArgs) Handles Tim_Log_W.Tick
        ' The timer is one-shot: it stops itself before Show_Log, so the log is loaded only once.
        ' Then the second grid is hidden and the log grid shown.
        Tim_Log_W.Enabled = False
        Dgv_Log_Hu_W.Visible = False
        Show_Log()
        Dgv_Log_H.Visible = True
    End Sub

    Private Sub dtp_Data_ValueChanged(sender As Object, e As EventArgs) Handles dtp_Data.ValueChanged
    End Sub

    Private Sub lbl_Prog_Hu_Click(sender As Object, e As EventArgs) Handles lbl_Prog_Hu.Click


    End Sub

    Private Sub Dgv_Log_Hu_W_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Log_Hu_W.CellClick

    End Sub

    Private Sub Btn_J_Ok_Click(sender As Object, e As EventArgs) Handles Btn_J_Ok.Click
        If X_Jolly = True Then                                  'Se il jolly è attivo
            X_Jolly = False                                     'Lo disattiva
            Btn_J_Ok.BackColor = Color.Red                      'Cambia il colore in rosso
        Else                                                    'Altrimenti
            X_Jolly = True                                      'Lo attiva
            Btn_J_Ok.BackColor = Color.Green                     'Cambia il colore in verde
        End If
        ' X_Jolly is set before Assegna_Punti so the points are recomputed with the new state. Red
        ' means the joker is off, green means on.
        Assegna_Punti()                                         'Assegna i punti successivi
    End Sub

    Private Sub Dgv_Log_Hu_W_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Log_Hu_W.CellContentClick
    End Sub

    Private Sub Txt_Loc_Hu_TextChanged(sender As Object, e As EventArgs) Handles Txt_Loc_Hu.TextChanged

    End Sub

    Private Sub Dgv_Log_H_MouseEnter(sender As Object, e As EventArgs) Handles Dgv_Log_H.MouseEnter
        ' Entering the grid gives it focus so the mouse wheel scrolls it. Leaving hands focus back
        ' to txt_Cerc_Hu.
        Dgv_Log_H.Focus()
    End Sub

    Private Sub Dgv_Log_H_MouseLeave(sender As Object, e As EventArgs) Handles Dgv_Log_H.MouseLeave
        txt_Cerc_Hu.Focus()
    End Sub

    Private Sub Dgv_Log_H_MouseWheel(sender As Object, e As MouseEventArgs) Handles Dgv_Log_H.MouseWheel
        If e.Delta > 1 Then Exit Sub
    End Sub

    Private Sub Dgv_Log_Hu_W_MouseEnter(sender As Object, e As EventArgs) Handles Dgv_Log_Hu_W.MouseEnter
        ' Same focus handling for the second grid, except that leaving returns focus to the form
        ' rather than to txt_Cerc_Hu.
        Dgv_Log_Hu_W.Focus()
    End Sub

    Private Sub Dgv_Log_Hu_W_MouseLeave(sender As Object, e As EventArgs) Handles Dgv_Log_Hu_W.MouseLeave
        Me.Focus()
    End Sub

    Private Sub Dgv_Log_Hu_W_MouseWheel(sender As Object, e As MouseEventArgs) Handles Dgv_Log_Hu_W.MouseWheel
    End Sub
End Class
