Imports System.Data.SqlServerCe

''' <summary>
''' Modifica del contatto di LOG_HUN con l'ID_Q in Lbl_Id.
''' </summary>
Public Class Frm_Mod_Log_Hu

    ''' <summary>
    ''' This connection is opened at load and closed only by a save. Leaving with Btn_Exi keeps it
    ''' open.
    ''' </summary>
    Private X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Cmd As SqlCeCommand

    Private Sub Frm_Mod_Log_Hu_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        X_Cmd = New SqlCeCommand("SELECT * FROM LOG_HUN WHERE ID_Q = @ID_Q", X_Con_Dbl)
        ' The caller must set Lbl_Id before the form loads, because CInt fails on empty or
        ' non-numeric text. If no row has that ID_Q, the boxes keep whatever they held.
        X_Cmd.Parameters.AddWithValue("@ID_Q", CInt(Lbl_Id.Text))
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_Reader.Read
            Txt_Ope.Text = X_Reader("LOG_QSO_OPER").ToString()
            Txt_Oy.Text = X_Reader("LOG_QSO_GEN").ToString()
            Txt_Loc.Text = X_Reader("LOG_QSO_LOCAT").ToString()
            Txt_Qth.Text = X_Reader("LOG_QSO_QTH").ToString()
            Txt_Comm.Text = X_Reader("LOG_QSO_COMM").ToString()
            Txt_Note.Text = X_Reader("LOG_QSO_NOTE").ToString()
            Txt_Prog.Text = X_Reader("LOG_QSO_PROG_SEND").ToString()
        End While
        X_Reader.Close()

    End Sub

    Private Sub Btn_Sav_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Sav.Click

        X_Cmd = New SqlCeCommand("UPDATE LOG_HUN SET LOG_QSO_OPER = @OPER, LOG_QSO_GEN = @GEN, LOG_QSO_LOCAT = @LOCAT, LOG_QSO_QTH = @QTH, " &
                                 "LOG_QSO_COMM = @COMM, LOG_QSO_NOTE = @NOTE, LOG_QSO_PROG_SEND = @PROG WHERE ID_Q = @ID_Q", X_Con_Dbl)
        ' Each text is trimmed before it is saved, so leading and trailing spaces are never
        ' stored.
        X_Cmd.Parameters.AddWithValue("@OPER", Trim(Txt_Ope.Text))
        X_Cmd.Parameters.AddWithValue("@GEN", Trim(Txt_Oy.Text))
        X_Cmd.Parameters.AddWithValue("@LOCAT", Trim(Txt_Loc.Text))
        X_Cmd.Parameters.AddWithValue("@QTH", Trim(Txt_Qth.Text))
        X_Cmd.Parameters.AddWithValue("@COMM", Trim(Txt_Comm.Text))
        X_Cmd.Parameters.AddWithValue("@NOTE", Trim(Txt_Note.Text))
        ' Val reads the leading number and CInt rounds it. Worked examples: "12abc" gives 12, an
        ' empty box gives 0, and "3.6" gives 4.
        X_Cmd.Parameters.AddWithValue("@PROG", CInt(Val(Txt_Prog.Text)))
        X_Cmd.Parameters.AddWithValue("@ID_Q", CInt(Lbl_Id.Text))
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbl.Close()
        ' The global backup flag is raised after every save, whether or not a row matched ID_Q.
        X_Backup = True
        Me.Close()

    End Sub

    Private Sub Btn_Exi_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Exi.Click
        Me.Close()
    End Sub

End Class
