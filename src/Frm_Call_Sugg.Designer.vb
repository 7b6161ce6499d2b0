<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Call_Sugg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Txt_Ric = New System.Windows.Forms.TextBox()
        Me.Dgv_Call = New System.Windows.Forms.DataGridView()
        Me.Btn_Close = New System.Windows.Forms.Button()
        CType(Me.Dgv_Call, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_Ric
        '
        Me.Txt_Ric.Location = New System.Drawing.Point(5, 5)
        Me.Txt_Ric.Name = "Txt_Ric"
        Me.Txt_Ric.ReadOnly = True
        Me.Txt_Ric.Size = New System.Drawing.Size(130, 20)
        '
        'Dgv_Call
        '
        Me.Dgv_Call.AllowUserToAddRows = False
        Me.Dgv_Call.AllowUserToDeleteRows = False
        Me.Dgv_Call.ColumnHeadersVisible = False
        Me.Dgv_Call.Location = New System.Drawing.Point(5, 30)
        Me.Dgv_Call.Name = "Dgv_Call"
        Me.Dgv_Call.ReadOnly = True
        Me.Dgv_Call.RowHeadersVisible = False
        Me.Dgv_Call.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Call.Size = New System.Drawing.Size(130, 150)
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(5, 185)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(130, 24)
        Me.Btn_Close.Text = "Chiudi"
        '
        'Frm_Call_Sugg
        '
        Me.ClientSize = New System.Drawing.Size(140, 214)
        Me.Controls.Add(Me.Txt_Ric)
        Me.Controls.Add(Me.Dgv_Call)
        Me.Controls.Add(Me.Btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_Call_Sugg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Call"
        CType(Me.Dgv_Call, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Ric As System.Windows.Forms.TextBox
    Friend WithEvents Dgv_Call As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
