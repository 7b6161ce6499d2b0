Imports System.Data.SqlServerCe
Imports System.Diagnostics
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test bench. Each test runs on a thread of its own (so My.Forms hands it new forms), under it-IT,
''' over fresh copies of the shipped databases and settings in a folder of its own (DataDirectory).
''' </summary>
Module Banco

    Public Cartella As String
    Private X_Qrz As Process
    Private X_Err_Dialogo As Exception

    Public Sub Esegui(ByVal X_Test As Action)
        Dim X_Err As Exception = Nothing
        Dim X_Thread As New Thread(New ThreadStart(Sub()
                                       Try
                                           Prepara()
                                           X_Test()
                                           If X_Err_Dialogo IsNot Nothing Then Throw X_Err_Dialogo
                                       Catch ex As Exception
                                           X_Err = ex
                                       Finally
                                           For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               F.Dispose()
                                           Next
                                       End Try
                                   End Sub))
        X_Thread.SetApartmentState(ApartmentState.STA)
        X_Thread.Start()
        X_Thread.Join()
        ' The QRZ stand-in lives only as long as the test that started it.
        If X_Qrz IsNot Nothing Then
            X_Qrz.Kill()
            X_Qrz.WaitForExit()
            X_Qrz = Nothing
        End If
        If X_Err IsNot Nothing Then Throw New Exception(X_Err.ToString(), X_Err)
    End Sub

    Private Sub Prepara()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
        ' The modules' connections stay open on the folder of the test before: close them.
        For Each X_F As FieldInfo In GetType(Frm_Main).Assembly.GetTypes().SelectMany(Function(t) t.GetFields(BindingFlags.Static Or BindingFlags.NonPublic))
            If X_F.FieldType Is GetType(SqlCeConnection) Then CType(X_F.GetValue(Nothing), SqlCeConnection).Close()
        Next
        Cartella = Path.Combine(Path.GetTempPath(), "cota_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Cartella)
        For Each X_File As String In {"Cota_Log.sdf", "Book_1.sdf", "Cota2023.ini"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, X_File), Path.Combine(Cartella, X_File))
        Next
        AppDomain.CurrentDomain.SetData("DataDirectory", Cartella)
        X_Err_Dialogo = Nothing
        X_Qrz_is_Online = False
        X_Tim_Aut = True
        X_Sugg_Call = False
    End Sub

    ''' <summary>My.Forms of the program: this thread's default instances.</summary>
    Public ReadOnly Property Forms As Cota_2023.My.MyProject.MyForms
        Get
            Return Cota_2023.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Anno As Integer
        Get
            Return Date.UtcNow.Year
        End Get
    End Property

    ''' <summary>Runs SQL on a copy's database (values as @p0, @p1 ...) and returns its rows.</summary>
    Public Function Sql(ByVal X_Db As String, ByVal X_Sql As String, ParamArray X_Val() As Object) As DataTable
        Using X_Con As New SqliteConnection("Data Source=" & Path.Combine(Cartella, X_Db & ".sdf"))
            X_Con.Open()
            Dim X_Cmd As New SqliteCommand(X_Sql, X_Con)
            For i As Integer = 0 To X_Val.Length - 1
                X_Cmd.Parameters.AddWithValue("@p" & i, X_Val(i))
            Next
            Dim X_Tab As New DataTable()
            X_Tab.Load(X_Cmd.ExecuteReader())
            Return X_Tab
        End Using
    End Function

    ''' <summary>An activator enabled this year, with points code 3.</summary>
    Public Sub Attivatore(ByVal X_Call As String, Optional ByVal X_Prog As String = "N")
        Sql("Cota_Log", "INSERT INTO DIR_ATT (CALL, OPER, GEN_MF, EMAIL_ATT, COUNTRY, LOCATOR, CODE_ABIL, ABIL_ATT, YEAR_ABIL, FLAG_CODE, STATE, CAP, CITY, INDIR, PROV_SIG, CODE_PROG, CODE_ATTIV, CODE_POINT) " &
            "VALUES (@p0, 'Anna', 'F', 'att@example.org', 'Italy', 'JN61FW', 'Y', 'Y', @p1, '_248', 'Lazio', '00100', 'Roma', 'Faro 1', 'RM', @p2, 3, 3)", X_Call, Anno, X_Prog)
    End Sub

    ''' <summary>Changes a line of the copy's settings.</summary>
    Public Sub Imposta(ByVal X_Key As String, ByVal X_Value As String)
        Dim X_Ini As String = Path.Combine(Cartella, "Cota2023.ini")
        File.WriteAllLines(X_Ini, File.ReadAllLines(X_Ini).Select(Function(l) If(l.StartsWith(X_Key & "="), X_Key & "=" & X_Value, l)))
    End Sub

    ''' <summary>Starts the program's main window with this year's registration, as a user finds it.</summary>
    Public Sub Avvia()
        Sql("Cota_Log", "UPDATE TAB_REGI SET CALL_REG = 'IZ0AAA', OPER_REG = 'Paolo', ABI_YEAR = @p0", Anno)
        Forms.Frm_Main.Show()
    End Sub

    ''' <summary>The hunter's log opened from the main window's menu.</summary>
    Public Function Apri_Log() As Frm_Log_Hunt
        Avvia()
        Forms.Frm_Main.tsm_Log.PerformClick()
        Application.DoEvents()
        Return Forms.Frm_Log_Hunt
    End Function

    ''' <summary>Types text into a control through its KeyPress handling, as the keyboard does.</summary>
    Public Sub Digita(ByVal X_Ctl As Control, ByVal X_Testo As String)
        Dim X_On As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each X_C As Char In X_Testo
            Dim X_E As New KeyPressEventArgs(X_C)
            X_On.Invoke(X_Ctl, {X_E})
            If X_E.Handled OrElse X_E.KeyChar = Chr(0) OrElse X_E.KeyChar = vbCr Then Continue For
            X_Ctl.Text = If(X_E.KeyChar = vbBack, X_Ctl.Text.Substring(0, X_Ctl.Text.Length - 1), X_Ctl.Text & X_E.KeyChar)
        Next
    End Sub

    ''' <summary>A key pressed on a form (KeyPreview).</summary>
    Public Sub Premi(ByVal X_Form As Form, ByVal X_Key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(X_Form, {New KeyEventArgs(X_Key)})
    End Sub

    ''' <summary>A click on a grid cell.</summary>
    Public Sub Clic(ByVal X_Dgv As DataGridView, ByVal X_Col As Integer, ByVal X_Row As Integer)
        X_Dgv.CurrentCell = X_Dgv(X_Col, X_Row)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(X_Dgv, {New DataGridViewCellEventArgs(X_Col, X_Row)})
    End Sub

    ''' <summary>A click on a control without PerformClick (a label).</summary>
    Public Sub Clic(ByVal X_Ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(X_Ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs X_Azione on the first visible form of type T once it is open (a modal dialog). A failure is
    ''' kept for the test and closes the dialog.
    ''' </summary>
    Public Sub Quando_Aperto(Of T As Form)(ByVal X_Azione As Action(Of T))
        Dim X_Tim As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler X_Tim.Tick, Sub()
                                   Dim X_F As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If X_F Is Nothing Then Exit Sub
                                   X_Tim.Stop()
                                   Try
                                       X_Azione(X_F)
                                   Catch ex As Exception
                                       X_Err_Dialogo = ex
                                       X_F.Dispose()
                                   End Try
                               End Sub
        X_Tim.Start()
    End Sub

    ''' <summary>The QRZ stand-in from stubs/, started on the port of the shipped settings.</summary>
    Public Sub Avvia_Qrz()
        If X_Qrz IsNot Nothing Then Exit Sub
        X_Qrz = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QrzServer.exe") & """ 8077") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        X_Qrz.StandardOutput.ReadLine()
    End Sub

End Module
