' Loads the result of one SQL Server Compact query into one of two grids, labels and sizes its 27
' columns by position, shows the row count and colours rows from two flag columns. Show_Log and
' Show_Log_W both call Crea_Sql(0) and then run the text left in X_Sql(0) on the shared connection
' X_Con_Dbl through the shared field X_Cmd. Both write their count to the same label, lbl_Coll_Hu.
' Colouring is done only after the grid has been bound, because it reads cells 12 and 14 of every
' row. Show_Log then also calls Calcola_Score, which Show_Log_W does not.
Imports System.Data
Imports System.Drawing
Imports System.Data.SqlServerCe
Imports System.Windows.Forms.DataGridView

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

#Region "Visualizza Log"
    ''' <summary>
    ''' Fills Dgv_Log_H with the rows returned by the query in X_Sql(0), formats it and moves to the
    ''' last row. It finishes by calling Colora_Data_Log and Calcola_Score, in that order.
    ''' </summary>
    Private Sub Show_Log()
        Crea_Sql(0)
        ' X_Cmd is a form-level field, so each call replaces the command left by the previous one.
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
        ' The connection is opened only when closed, so calling this while it is already open does
        ' not throw.
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If

        Dim dataAdapter As New SqlCeDataAdapter(X_Cmd)
        Dim ds As New DataSet()
        ' A new DataSet is built on every call, so earlier results are dropped rather than merged.
        ' The grid is then bound to the table's DefaultView instead of the table itself.
        dataAdapter.Fill(ds, "MyTable")
        Dgv_Log_H.DataSource = ds.Tables("MyTable").DefaultView
        ' Freezing column 1 also freezes every column to its left, so "Pr." and "Call" stay in
        ' view while the user scrolls sideways.
        Dgv_Log_H.Columns(1).Frozen = True

        With Dgv_Log_H
            ' These are grid-wide defaults. Column 0 overrides the cell font with bold blue text
            ' just below.
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            ' Every column is reached by index, so the query must return at least 27 columns in
            ' this order. With fewer columns, Columns(n) throws. If the order changes, headers and
            ' widths land on the wrong data.
            .Columns(0).HeaderText = "Pr."       'Progr.Internal reference
            .Columns(0).Width = 40
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Call"      'Call Nostro Nominativo
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Operator"   'Operatore Bibliografico - su Call in Anagrafica
            .Columns(2).Width = 110
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Gen"  'Generation
            .Columns(3).Width = 40
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "Date"   'Data qso controllo con rinomina file log
            .Columns(4).Width = 62
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Time" 'Ora qso controllo con rinomina file log
            .Columns(5).Width = 54
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Band"     'Band
            .Columns(6).Width = 35
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "Mod"     'Mode
            .Columns(7).Width = 40
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "Rst"    'Report Rst/Rsq
            .Columns(8).Width = 30
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Locator"
            .Columns(9).Width = 80
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Comment"
            .Columns(10).Width = 250
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Anno"        'Anno in cui è stato fatto il contatto Anni da inserire nel programma
            .Columns(11).Width = 50
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Jolly"
            .Columns(12).Width = 40
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(13).HeaderText = "Point"
            .Columns(13).Width = 40
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "Ann"   'StampataSuLogAnno
            .Columns(14).Width = 40
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Flag"
            .Columns(15).Width = 40
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "Qrg"
            .Columns(16).Width = 40
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Note"
            .Columns(17).Width = 350
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).HeaderText = "Qth"         'Qth 
            .Columns(18).Width = 250
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(19).HeaderText = "Spd"         'velocità Km/h
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(20).HeaderText = "Country"
            .Columns(20).Width = 140
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(21).HeaderText = "State"
            .Columns(21).Width = 140
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(22).HeaderText = "City"
            .Columns(22).Width = 140
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(23).HeaderText = "Day"
            .Columns(23).Width = 50
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(24).HeaderText = "Qso"
            .Columns(24).Width = 50
            .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(25).HeaderText = "Pr.Rx"
            .Columns(25).Width = 70
            .Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(26).HeaderText = "Id"
            .Columns(26).Width = 50
            .Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        End With

        ' The connection is closed once the data is in the DataSet. The grid works from the
        ' DataView and needs no open connection.
        X_Con_Dbl.Close()
        '' Visualizza il nr di contatti    Visualizza Collegamenti
        If Dgv_Log_H.Rows.Count > 0 Then
            ' With an empty result the label is not touched, so it keeps whatever count was shown
            ' before.
            lbl_Coll_Hu.Text = Dgv_Log_H.RowCount.ToString   ' visualizza il nr di collegamenti
            ' Making the first cell of the last row current scrolls the grid down to the newest
            ' entry. With 12 rows this selects row index 11, column 0. The selection is then
            ' cleared so that no row stays highlighted.
            Dgv_Log_H.CurrentCell = Dgv_Log_H(0, Dgv_Log_H.RowCount - 1)
            Dgv_Log_H.CurrentRow.Selected = True
            Dgv_Log_H.ClearSelection()
        End If
        ' Colouring reads cell values, so it has to run after DataSource is set.
        Colora_Data_Log()
        Calcola_Score()
    End Sub
#End Region

#Region "Visualizza Log_W"
    ''' <summary>
    ''' Does the same work as Show_Log, but for Dgv_Log_Hu_W, using the same Crea_Sql(0) query and
    ''' the same connection. It ends with Colora_Data_Log_W and does not call Calcola_Score.
    ''' </summary>
    Private Sub Show_Log_W()
        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If

        Dim dataAdapter As New SqlCeDataAdapter(X_Cmd)
        Dim ds As New DataSet()
        dataAdapter.Fill(ds, "MyTable")
        ' Binding replaces any previous DataSource of this grid with the new table's view.
        Dgv_Log_Hu_W.DataSource = ds.Tables("MyTable").DefaultView
        ' As in Show_Log, columns 0 and 1 stay fixed while the user scrolls sideways.
        Dgv_Log_Hu_W.Columns(1).Frozen = True

        With Dgv_Log_Hu_W
            ' The header and cell defaults, plus the widths and alignments below, match Show_Log
            ' column for column, so both grids look the same.
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            .Columns(0).HeaderText = "Pr."       'Progr.Internal reference
            .Columns(0).Width = 40
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Call"      'Call Nostro Nominativo
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Operator"   'Operatore Bibliografico - su Call in Anagrafica
            .Columns(2).Width = 110
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Gen"  'Generation
            .Columns(3).Width = 40
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "Date"   'Data qso controllo con rinomina file log
            .Columns(4).Width = 62
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Time" 'Ora qso controllo con rinomina file log
            .Columns(5).Width = 54
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Band"     'Band
            .Columns(6).Width = 35
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "Mod"     'Mode
            .Columns(7).Width = 40
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "Rst"    'Report Rst/Rsq
            .Columns(8).Width = 30
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Locator"
            .Columns(9).Width = 80
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Comment"
            .Columns(10).Width = 250
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Anno"        'Anno in cui è stato fatto il contatto Anni da inserire nel programma
            .Columns(11).Width = 50
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Jolly"
            .Columns(12).Width = 40
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(13).HeaderText = "Point"
            .Columns(13).Width = 40
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "Ann"   'StampataSuLogAnno
            .Columns(14).Width = 40
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Flag"
            .Columns(15).Width = 40
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "Qrg"
            .Columns(16).Width = 40
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Note"
            .Columns(17).Width = 350
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).HeaderText = "Qth"         'Qth 
            .Columns(18).Width = 250
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(19).HeaderText = "Spd"         'velocità Km/h
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(20).HeaderText = "Country"
            .Columns(20).Width = 140
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(21).HeaderText = "State"
            .Columns(21).Width = 140
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(22).HeaderText = "City"
            .Columns(22).Width = 140
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(23).HeaderText = "Day"
            .Columns(23).Width = 50
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(24).HeaderText = "Qso"
            .Columns(24).Width = 50
            .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(25).HeaderText = "Pr.Rx"
            .Columns(25).Width = 70
            .Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(26).HeaderText = "Id"
            .Columns(26).Width = 50
            .Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        ' Closed here for the same reason as in Show_Log: the grid no longer needs the connection
        ' once it is bound.
        X_Con_Dbl.Close()
        '' Visualizza il nr di contatti    Visualizza Collegamenti
        If Dgv_Log_Hu_W.Rows.Count > 0 Then
            ' This writes the same label that Show_Log uses, so the label shows the count from
            ' whichever grid was loaded last.
            lbl_Coll_Hu.Text = Dgv_Log_Hu_W.RowCount.ToString   ' visualizza il nr di collegamenti
            ' Scrolls to the last row and then clears the selection, exactly as in Show_Log.
            Dgv_Log_Hu_W.CurrentCell = Dgv_Log_Hu_W(0, Dgv_Log_Hu_W.RowCount - 1)
            Dgv_Log_Hu_W.CurrentRow.Selected = True
            Dgv_Log_Hu_W.ClearSelection()
        End If

        Colora_Data_Log_W()
    End Sub

#End Region

#Region "Colora Dgv_Log_Hu della row"
    ''' <summary>
    ''' Walks every row of Dgv_Log_H and sets two colours from flag cells. Column 14 ("Ann") equal
    ''' to "Y" turns the whole row yellow; any other value sets it back to white. Column 12
    ''' ("Jolly") equal to "Y" turns only the row's first cell MediumTurquoise.
    ''' </summary>
    Private Sub Colora_Data_Log()
        Dim k As Integer = 0
        ' The upper bound is RowCount - 1, so an empty grid gives h = -1 and the loop body never
        ' runs. With 3 rows, k takes the values 0, 1 and 2.
        Dim h As Integer = Dgv_Log_H.RowCount - 1

        For k = 0 To h
            If Dgv_Log_H(14, k).Value = "Y" Then
                Dgv_Log_H.Rows(k).DefaultCellStyle.BackColor = Color.Yellow
            Else
                ' The row is reset to white explicitly, so that a row which was yellow from an
                ' earlier pass does not keep its colour.
                Dgv_Log_H.Rows(k).DefaultCellStyle.BackColor = Color.White
            End If
            If Dgv_Log_H(12, k).Value = "Y" Then
                ' A cell's own style takes priority over the row's DefaultCellStyle, so this first
                ' cell stays turquoise even inside a yellow row.
                Dgv_Log_H.Rows(k).Cells(0).Style.BackColor = Color.MediumTurquoise
            Else
                ' Color.Empty clears the cell's own back colour, so the cell falls back to the row
                ' colour set above.
                Dgv_Log_H.Rows(k).Cells(0).Style.BackColor = Color.Empty
            End If
        Next

    End Sub
#End Region

    ''' <summary>
    ''' Does the same as Colora_Data_Log on Dgv_Log_Hu_W, with the same columns, the same "Y" tests
    ''' and the same colours. Show_Log_W calls it after binding.
    ''' </summary>
    Private Sub Colora_Data_Log_W()
        Dim k As Integer = 0
        ' The same bound rule applies here: an empty grid gives -1 and no rows are visited.
        Dim h As Integer = Dgv_Log_Hu_W.RowCount - 1
        For k = 0 To h
            If Dgv_Log_Hu_W(14, k).Value = "Y" Then
                Dgv_Log_Hu_W.Rows(k).DefaultCellStyle.BackColor = Color.Yellow
            Else
                Dgv_Log_Hu_W.Rows(k).DefaultCellStyle.BackColor = Color.White
            End If
            ' The "Jolly" flag in column 12 colours only the first cell, and it overrides the row
            ' colour chosen just above.
            If Dgv_Log_Hu_W(12, k).Value = "Y" Then
                Dgv_Log_Hu_W.Rows(k).Cells(0).Style.BackColor = Color.MediumTurquoise
            Else
                Dgv_Log_Hu_W.Rows(k).Cells(0).Style.BackColor = Color.Empty
            End If
        Next

    End Sub
End Class
