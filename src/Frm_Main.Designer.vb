<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsm_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Azzera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lbl_Utc = New System.Windows.Forms.Label()
        Me.Tim_Utc = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Log, Me.tsm_Azzera, Me.tsm_Esci})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(400, 24)
        '
        'tsm_Log
        '
        Me.tsm_Log.Name = "tsm_Log"
        Me.tsm_Log.Text = "Log Cacciatore"
        '
        'tsm_Azzera
        '
        Me.tsm_Azzera.Name = "tsm_Azzera"
        Me.tsm_Azzera.Text = "Azzera Registrazione"
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Text = "Esci"
        '
        'Lbl_Utc
        '
        Me.Lbl_Utc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Utc.Location = New System.Drawing.Point(12, 40)
        Me.Lbl_Utc.Name = "Lbl_Utc"
        Me.Lbl_Utc.Size = New System.Drawing.Size(376, 30)
        Me.Lbl_Utc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tim_Utc
        '
        Me.Tim_Utc.Interval = 1000
        '
        'Frm_Main
        '
        Me.ClientSize = New System.Drawing.Size(400, 90)
        Me.Controls.Add(Me.Lbl_Utc)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_Main"
        Me.Text = "Cota 2023"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsm_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Azzera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Esci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_Utc As System.Windows.Forms.Label
    Friend WithEvents Tim_Utc As System.Windows.Forms.Timer
End Class
