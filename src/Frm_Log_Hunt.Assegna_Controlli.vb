' Moves contact-log data between the form's controls, shared arrays and a SQL Server Compact
' database. Assegna_Value fills the 36-slot X_Log_Ins array from the controls, or from fixed
' placeholder values, and then runs Rimpiazza to normalise and escape the text. Assegna_Old does
' the reverse, filling the controls from X_Row_Old. Controllo_Log, Legge_Country, Calcola_Score
' and Carica_Cmb query X_Con_Dbl, using either SQL built by Crea_Sql or an inline parameterised
' query. Each of them opens that shared connection only when it is closed and leaves it open.
' Error checks report through the shared X_Error and X_Err_Num flags.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    Private Sub Assegna_Value()    'Assegna Dati Prima Di inserimento
        X_Tim_Am = Not X_Tim_Aut    'Ora manuale quando i tasti A/M hanno tolto quella automatica
        ' All 36 slots are cleared first, so any slot a branch does not set ends as an empty
        ' string rather than keeping a value from the previous record.
        For i = 0 To 35
            X_Log_Ins(i) = ""
        Next

        ' The X_Ins_Null branch builds a placeholder record from literal values plus the program,
        ' class, comment and date; its fields do not go through Rimpiazza.
        If X_Ins_Null = True Then
            X_Log_Ins(0) = Lbl_Pro.Text
            X_Log_Ins(1) = "Del"
            X_Log_Ins(2) = "Del"
            X_Log_Ins(3) = "O"
            X_Log_Ins(4) = "Del"
            ' With automatic time, the UTC date and time globals are used. Otherwise the picker
            ' date and X_Time_In are used, and the UTC time is kept separately in slot 7.
            If X_Tim_Am = True Then
                X_Log_Ins(5) = X_Data_Utc
                X_Log_Ins(6) = X_Time_Utc
            Else
                X_Log_Ins(5) = dtp_Data.Text
                X_Log_Ins(6) = X_Time_In
                X_Log_Ins(7) = X_Time_Utc
            End If
            X_Log_Ins(8) = "000"
            X_Log_Ins(9) = "XXX"
            X_Log_Ins(10) = Trim(Lbl_Tip_Class.Text)
            X_Log_Ins(11) = "0.000"
            X_Log_Ins(12) = txt_Comm_Hu.Text
            X_Log_Ins(13) = "Del"
            X_Log_Ins(14) = "N"
            X_Log_Ins(15) = "0"
            X_Log_Ins(16) = "_248"
            X_Log_Ins(17) = "JNxxxx"
            X_Log_Ins(18) = "N"
            X_Log_Ins(19) = "000"
            X_Log_Ins(20) = "Del"
            X_Log_Ins(21) = "Del"
            X_Log_Ins(22) = " "
            ' Substring(6, 4) expects the picker text in a dd/MM/yyyy layout, with the four-digit
            ' year starting at index 6; shorter text throws ArgumentOutOfRangeException.
            X_Year_Log = CInt(dtp_Data.Text.Substring(6, 4))

            ' The implicit String-to-Date conversion uses the current culture, and slot 24
            ' receives the day of the year, from 1 to 366.
            Dim X_Data_Log As Date = dtp_Data.Text
            X_Log_Ins(24) = X_Data_Log.DayOfYear.ToString
            X_Log_Ins(25) = "Y"

            X_Log_Ins(26) = "0"

        Else
            X_Log_Ins(0) = Lbl_Pro.Text

            X_Log_Ins(1) = txt_Cerc_Hu.Text

            ' An empty operator name is replaced by a localised resource string whose key is
            ' "String" plus 209 + X_Lang_Value. For example, X_Lang_Value 1 gives Str(210) = "
            ' 210", which Trim turns into the key "String210".
            If txt_Ope_Hu.TextLength = 0 Then
                txt_Ope_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(209 + X_Lang_Value)))
                txt_Oy_Hu.Text = "O"
            End If

            X_Log_Ins(2) = txt_Ope_Hu.Text
            X_Log_Ins(3) = txt_Oy_Hu.Text
            X_Log_Ins(4) = Txt_Qth.Text
            If X_Tim_Am = True Then
                X_Log_Ins(5) = Trim(dtp_Data.Text)
                ' The time is the three labels joined with colons, for example "14:05:09".
                X_Log_Ins(6) = Trim(Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & Lbl_S_L.Text)
            Else
                X_Log_Ins(5) = dtp_Data.Text
                X_Log_Ins(6) = X_Time_In
                X_Log_Ins(7) = X_Time_Utc
            End If

            X_Log_Ins(8) = Trim(cmb_Band_Hu.Text)
            X_Log_Ins(9) = Trim(cmb_Mod_Hu.Text)
            X_Log_Ins(10) = Trim(Lbl_Tip_Class.Text)
            ' The frequency is stored as MHz text, a dot, then kHz text, for example "14" and
            ' "250" give "14.250"; Assegna_Old splits it back on that dot.
            X_Log_Ins(11) = lbl_Mh.Text & "." & Txt_Qrg_K.Text
            X_Log_Ins(12) = txt_Comm_Hu.Text
            X_Log_Ins(13) = Trim(Txt_Cou_Hu.Text)
            If X_Jolly = True Then
                X_Log_Ins(14) = "Y"
            Else
                X_Log_Ins(14) = "N"
            End If

            X_Log_Ins(15) = Trim(lbl_Pun_Hu.Text)

            X_Log_Ins(16) = Trim(Txt_Fl.Text)

            X_Log_Ins(17) = Trim(Txt_Loc_Hu.Text)

            ' Slot 18 records the special-day flag, and Special_Day(X_Year) is called only when
            ' the flag is set.
            If X_Spec_Day = True Then
                Special_Day(X_Year)
                X_Log_Ins(18) = "Y"
            Else
                X_Log_Ins(18) = "N"
            End If

            ' Slot 19 comes from the preferences: index 2 for SSB, AM and FM, and index 3 for
            ' every other mode, including an empty one.
            Select Case X_Log_Ins(9)
                Case "SSB", "AM", "FM"
                    X_Log_Ins(19) = X_Pref_Us(2)
                Case Else
                    X_Log_Ins(19) = X_Pref_Us(3)
            End Select

            X_Log_Ins(20) = Trim(Txt_Stat.Text)
            X_Log_Ins(21) = Trim(Txt_Cit.Text)
            X_Log_Ins(22) = Trim(Txt_Note.Text)

            X_Year_Log = CInt(dtp_Data.Text.Substring(6, 4))

            Dim X_Data_Log As Date = dtp_Data.Text

            X_Log_Ins(24) = X_Data_Log.DayOfYear.ToString
            X_Log_Ins(25) = "N"
            X_Log_Ins(26) = Trim(txt_Prog_ric_Hu.Text)

            X_Log_Ins(31) = ""
            X_Log_Ins(32) = ""
            X_Log_Ins(33) = Lbl_Cap.Text
            X_Log_Ins(34) = Lbl_Ema.Text
            X_Log_Ins(35) = lbl_Avv_Hu.Text
            ' Only this branch escapes its text, so user-typed values in slots 0–25 are normalised
            ' before use.
            Rimpiazza()
        End If

    End Sub

    ''' <summary>
    ''' X_Sc 1 loads a stored row into the controls. X_Sc 2 only copies the id to Frm_Mod_Log_Hu and
    ''' returns before the activator and picture steps. Any other value goes straight to those
    ''' steps. X_Row_Old uses its own indexes, with the date at 4, the time at 5 and the frequency
    ''' at 16.
    ''' </summary>
    Private Sub Assegna_Old(ByVal X_Sc As Integer) 'Assegna Vecchi Dati

        Select Case X_Sc
            Case 1

                Lbl_Pro.Text = X_Row_Old(0)
                txt_Cerc_Hu.Text = X_Row_Old(1)
                txt_Ope_Hu.Text = X_Row_Old(2)
                txt_Oy_Hu.Text = X_Row_Old(3)
                dtp_Data.Text = X_Row_Old(4)
                ' The stored time must be laid out as HH:mm:ss; offsets 0, 3 and 6 pick the hours,
                ' minutes and seconds.
                Lbl_H_L.Text = X_Row_Old(5).Substring(0, 2)
                Lbl_M_L.Text = X_Row_Old(5).Substring(3, 2)
                Lbl_S_L.Text = X_Row_Old(5).Substring(6, 2)
                cmb_Band_Hu.Text = X_Row_Old(6)
                cmb_Mod_Hu.Text = X_Row_Old(7)
                Txt_Loc_Hu.Text = X_Row_Old(9)
                txt_Comm_Hu.Text = X_Row_Old(10)
                ' The button colour and X_Jolly are restored together, so Assegna_Punti and
                ' Assegna_Value see the same state the user sees.
                If X_Row_Old(12) = "Y" Then
                    Btn_J_Ok.BackColor = Color.Green
                    X_Jolly = True
                Else
                    Btn_J_Ok.BackColor = Color.Red
                    X_Jolly = False
                End If
                lbl_Pun_Hu.Text = X_Row_Old(13)
                lbl_ann_Hu.Text = X_Row_Old(14)
                Txt_Fl.Text = X_Row_Old(15)

                Dim X_Spl_Qrg() As String
                ' The stored frequency must contain a dot. Without one, X_Spl_Qrg(1) does not exist
                ' and the load stops with an exception.
                X_Spl_Qrg = Split(X_Row_Old(16), ".")
                Txt_Qrg_K.Text = X_Spl_Qrg(1)
                lbl_Mh.Text = X_Spl_Qrg(0)
                Txt_Note.Text = X_Row_Old(17)

                Txt_Qth.Text = X_Row_Old(18)
                Lbl_Id.Text = X_Row_Old(26)

                Txt_Cou_Hu.Text = X_Row_Old(21)
                Txt_Stat.Text = X_Row_Old(22)
                Txt_Cit.Text = X_Row_Old(23)
                txt_Prog_ric_Hu.Text = X_Row_Old(25)

            Case 2

                Frm_Mod_Log_Hu.Lbl_Id.Text = X_Row_Old(26)
                Exit Sub

        End Select

        Call Legge_Attivator()

        ' The picture is looked up in the resources by the same name shown in Txt_Fl; an unknown
        ' name makes GetObject return Nothing, which leaves the picture empty.
        Pic_Hu.Image = My.Resources.Resources.ResourceManager.GetObject(X_Row_Old(15))

    End Sub


    ''' <summary>
    ''' Points come from X_Point_Hunt by mode, with the first index used without jolly and the
    ''' second with it: SSB uses 0/3, CW uses 1/4, and the listed digital modes use 2/5. Any other
    ''' mode, such as AM, leaves the label unchanged.
    ''' </summary>
    Private Sub Assegna_Punti()

        Select Case cmb_Mod_Hu.Text

            Case "SSB"
                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(3)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(0)
                End If
            Case "CW"
                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(4)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(1)
                End If

            Case "RTTY"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If


            Case "PSK31"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If


            Case "PSK64"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If

            Case "PSK125"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If


            Case "FT4"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If


            Case "FT8"

                If X_Jolly = True Then
                    lbl_Pun_Hu.Text = X_Point_Hunt(5)
                Else
                    lbl_Pun_Hu.Text = X_Point_Hunt(2)
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Only slots 0–25 are processed. Each letter followed by an apostrophe becomes an accented
    ''' vowel, so "perche'" becomes "perchè". Spaces around the remaining apostrophes are removed,
    ''' and then each apostrophe is doubled, as SQL string literals require: "dell' arte" becomes
    ''' "dell'arte" and then "dell''arte".
    ''' </summary>
    Private Sub Rimpiazza()

        For i = 0 To 25
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "i'", "ì")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "e'", "è")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "o'", "ò")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "u'", "ù")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "a'", "à")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "I'", "Ì")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "E'", "È")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "O'", "Ò")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "U'", "Ù")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "A'", "À")


            ' The three-character pattern runs before the two-character ones so that both
            ' surrounding spaces go in one step.
            X_Log_Ins(i) = Replace(X_Log_Ins(i), " ' ", "'")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "' ", "'")
            X_Log_Ins(i) = Replace(X_Log_Ins(i), " '", "'")

            ' Doubling runs after the accent replacements, so an accent apostrophe is never
            ' doubled.
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "'", "''")
            ' A single pass halves runs of spaces, so four spaces become two rather than one.
            X_Log_Ins(i) = Replace(X_Log_Ins(i), "  ", " ")

        Next


    End Sub

    ''' <summary>
    ''' The checks apply only when X_Code_Prog_Use is "Y". An empty progressive number gives error
    ''' 2. For any mode except FT8, a progressive number equal to zero gives error 1. CInt throws on
    ''' non-numeric text.
    ''' </summary>
    Private Sub Controllo_Errori_Qso()
        X_Err_Num = 0
        X_Error = False

        If X_Code_Prog_Use = "Y" Then
            If txt_Prog_ric_Hu.TextLength = 0 Then
                X_Error = True
                X_Err_Num = 2
                Exit Sub
            End If

            If cmb_Mod_Hu.Text <> "FT8" Then
                If CInt(txt_Prog_ric_Hu.Text) = 0 Then
                    X_Error = True
                    X_Err_Num = 1
                    Exit Sub
                Else

                End If
            Else

            End If

        Else

        End If

    End Sub


    Private Sub Controllo_Log()
        X_Error = False
        X_Dupe = False
        ' Every row returned by query 9 marks the record as a duplicate with error 1.
        ' X_Log_Num_Err ends holding the LOG_QSO_PROG value of the last row. With no rows, both
        ' flags stay False and X_Err_Num is left unchanged.
        Crea_Sql(9)
        X_Cmd_C = New SqlCeCommand(X_Sql(9), X_Con_Dbl)

        Dim reader_Dupe As SqlCeDataReader

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()

        End If

        reader_Dupe = X_Cmd_C.ExecuteReader()
        While reader_Dupe.Read

            X_Error = True
            X_Err_Num = 1
            X_Log_Num_Err = (reader_Dupe("LOG_QSO_PROG")).ToString
            X_Dupe = True

        End While
        reader_Dupe.Close()

    End Sub

    Private Sub Legge_Country(ByVal X_Ri As String)
        Dim reader_Country As SqlCeDataReader

        ' The prefix is passed as a parameter, and Nothing becomes an empty string. If several
        ' rows match, the last one wins; if none match, the country and state boxes keep their
        ' previous text.
        X_Cmd = New SqlCeCommand("SELECT * FROM TAB_DXCC WHERE PREF_ID = @PREF_ID", X_Con_Dbl)
        X_Cmd.Parameters.AddWithValue("@PREF_ID", If(X_Ri, String.Empty))

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()

        End If

        reader_Country = X_Cmd.ExecuteReader()


        While reader_Country.Read

            Txt_Cou_Hu.Text = (reader_Country("NAME")).ToString
            Txt_Stat.Text = (reader_Country("STATE")).ToString

        End While
        reader_Country.Close()
    End Sub


    Private Sub Calcola_Score()
        Dim reader_Score As SqlCeDataReader
        Dim X_Tot As String = "0"

        Crea_Sql(12)
        X_Cmd = New SqlCeCommand(X_Sql(12), X_Con_Dbl)

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()

        End If
        ' The value of the last row read is kept; an empty or DBNull total, which gives "", counts
        ' as 0.
        reader_Score = X_Cmd.ExecuteReader()

        While reader_Score.Read
            X_Tot = (reader_Score("X_TOT")).ToString

        End While
        reader_Score.Close()

        If X_Tot = "0" Or X_Tot = "" Then
            X_Score_Log = 0
            lbl_Score_Hu.Text = "0"
        Else
            X_Score_Log = CInt(X_Tot)
            lbl_Score_Hu.Text = X_Tot
        End If

        ' The Italian and English names of Italy and Sardinia use the threshold X_Min_Point(0),
        ' and every other country uses X_Min_Point(1). For example, a score of 120 against a
        ' threshold of 100 shows a lime "Y".
        Select Case X_Country_Use
            Case "Italy", "Italia", "Sardinia", "Sardegna"
                If CInt(lbl_Score_Hu.Text) >= X_Min_Point(0) Then
                    Sts_Sp_03.BackColor = Color.Lime
                    Sts_Sp_03.Text = "Y"
                Else
                    Sts_Sp_03.BackColor = Color.Red
                    Sts_Sp_03.Text = "N"

                End If

            Case Else
                If CInt(lbl_Score_Hu.Text) >= X_Min_Point(1) Then
                    Sts_Sp_03.BackColor = Color.Lime
                    Sts_Sp_03.Text = "Y"
                Else
                    Sts_Sp_03.BackColor = Color.Red
                    Sts_Sp_03.Text = "N"

                End If

        End Select

    End Sub

    Private Sub Carica_Cmb()
        Dim reader_Mod As SqlCeDataReader
        Dim reader_Band As SqlCeDataReader

        ' Both lists are cleared before they are filled, so repeated calls do not add duplicate
        ' entries.
        cmb_Mod_Hu.Items.Clear()

        Crea_Sql(5)

        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbl)

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()

        End If

        reader_Mod = X_Cmd.ExecuteReader()

        While reader_Mod.Read
            cmb_Mod_Hu.Items.Add((reader_Mod("MODE")).ToString)

        End While
        reader_Mod.Close()

        ' The preferred mode is X_Pref_Us(5), and the preferred band below is X_Pref_Us(4).
        cmb_Mod_Hu.Text = X_Pref_Us(5)

        cmb_Band_Hu.Items.Clear()

        Crea_Sql(6)

        X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbl)

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()

        End If

        reader_Band = X_Cmd.ExecuteReader()

        While reader_Band.Read
            cmb_Band_Hu.Items.Add((reader_Band("BANDA")).ToString)

        End While
        reader_Band.Close()

        cmb_Band_Hu.Text = X_Pref_Us(4)

    End Sub


End Class
