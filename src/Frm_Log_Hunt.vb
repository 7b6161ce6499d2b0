' A Windows Forms window whose fields hold a SQL Server Compact connection to a password-protected
' database file in the application's data directory, along with the flags, counters and fixed-size
' string buffers its handlers share. The constructor builds the designer controls, and the Dispose
' override releases them along with the form.
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    '----------------------variabili
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=<DB_PASSWORD>")
    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 25
    Dim X_Cmd As SqlCeCommand
    Dim X_Cmd_C As SqlCeCommand
    Dim X_Val_M As String = ""
    Dim X_Val_H As String = ""
    Dim X_Val_S As String = ""
    Dim X_Flag As String '---------setto la bandiera polo attivo/operatore caricato sullo status strip
    Dim X_Jolly As Boolean = False
    Dim X_Last_Char As String = ""
    Dim X_Num_Cou As Integer = 0
    Dim X_Ric_Cou As Boolean = False
    Dim X_First As Boolean = True
    Dim X_Dupe As Boolean = False
    Dim X_Btn_Qrg As Integer = 0
    Dim X_Str_Num As Integer = 0
    Dim X_Rice As String '-----------serve per notificare che non sono stato chiamato in run
    Dim X_At_Ok As Boolean = False
    Dim X_Delete As Boolean = False
    Dim X_Annulla As Boolean = False
    Dim X_Year_Log As Integer
    Dim X_Time_In As String
    ''' <summary>
    ''' VB array bounds are inclusive, so this buffer holds 36 entries, indices 0 to 35.
    ''' </summary>
    Dim X_Log_Ins(35) As String
    Dim X_Ins_Null As Boolean = False
    Dim X_Tim_Am As Boolean = False
    Dim X_Log_Num_Err As String
    Dim X_Test_Len(10) As String
    ''' <summary>
    ''' Both row buffers hold 27 slots, indices 0 to 26.
    ''' </summary>
    Dim X_Row_Old(26) As String
    Dim X_Row_New(26) As String
    Dim X_Dat_Att As String
    Dim X_Cod_Point As Integer = 0
    Dim X_Vis As Boolean = False
    Dim X_B_M_Qrg(5) As String
    Dim X_Qrg_In As String = "000"
    Dim X_Qrg_End As String = "000"
    Dim X_Value_Attiv(20) As String

    ''' <summary>
    ''' InitializeComponent must run first, since it creates the controls that later code and event
    ''' handlers reach.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block disposes the base form even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Sts_Sp_03 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Btn_J_Ok As System.Windows.Forms.Button
End Class
