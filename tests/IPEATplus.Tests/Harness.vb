Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on one UI thread with its own message loop, as the program runs, and
''' answers the modal dialogs that the code under test opens.
''' </summary>
Public Module Harness
    Private ui As Control
    Private ReadOnly ui_lock As New Object

    Public Sub OnUI(ByVal body As Action)
        SyncLock ui_lock
            If ui Is Nothing Then
                Dim ready As New ManualResetEvent(False)
                Dim loop_thread As New Thread(Sub()
                                                  ui = New Control()
                                                  ui.CreateControl()
                                                  Dim handle As IntPtr = ui.Handle
                                                  ready.Set()
                                                  Application.Run()
                                              End Sub)
                loop_thread.SetApartmentState(ApartmentState.STA)
                loop_thread.IsBackground = True
                loop_thread.Start()
                ready.WaitOne()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim call_ As IAsyncResult = ui.BeginInvoke(New MethodInvoker(Sub()
                                                                         Try
                                                                             body()
                                                                         Catch ex As Exception
                                                                             failure = ex
                                                                         End Try
                                                                     End Sub))
        If Not call_.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread is still busy, perhaps in a dialog nobody answers")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A new main form made as the program makes it (My.Forms' instance, the one the other forms
    ''' reach as main), shown so that main_Load runs, with the settings at their defaults.
    ''' </summary>
    Public Function OpenMain(Optional ByVal theme As String = "red") As main
        My.MyProject.Forms.main = Nothing
        My.MyProject.Forms.more_parameters_form = Nothing
        My.MyProject.Forms.settings = Nothing
        My.MyProject.Forms.set_new_txt = Nothing
        My.Settings.Reload()
        For Each name In {"txt_in_out_dir", "recent1", "recent2", "recent3", "recent4", "recent5"}
            My.Settings(name) = ""
        Next
        My.Settings.theme = theme
        Dim form As main = My.MyProject.Forms.main
        form.Show()
        Pump()
        Return form
    End Function

    Public Function Parameter(ByVal form As main, ByVal name As String) As main.parameter
        Return form.all_parameters.Cast(Of main.parameter)().First(Function(p) p.name = name)
    End Function

    ''' <summary>
    ''' A private field of the main form, read as the code under test left it.
    ''' </summary>
    Public Function Field(ByVal form As main, ByVal name As String) As Object
        Return GetType(main).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Public Sub Pump(Optional ByVal milliseconds As Integer = 0)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Pumps until done() holds, failing after the given seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until done()
            If DateTime.Now > until Then Throw New TimeoutException("condition not met in time")
            Pump()
        Loop
    End Sub

    ''' <summary>
    ''' Every modal dialog opened while the returned log is open is answered by respond (a message
    ''' box with OK when respond is Nothing) and recorded as "title|text".
    ''' </summary>
    Public Function Answer(Optional ByVal respond As Func(Of Form, DialogResult) = Nothing) As DialogLog
        Return New DialogLog(respond)
    End Function

    Public Class DialogLog
        Implements IDisposable
        Public ReadOnly Property Seen As New List(Of String)
        Private ReadOnly respond As Func(Of Form, DialogResult)
        Private WithEvents watch As New System.Windows.Forms.Timer With {.Interval = 50}

        Public Sub New(ByVal respond As Func(Of Form, DialogResult))
            Me.respond = respond
            watch.Start()
        End Sub

        Private Sub watch_Tick(sender As Object, e As EventArgs) Handles watch.Tick
            For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                If open.Modal AndAlso open.Visible Then
                    Dim text_field As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Seen.Add(open.Text & "|" & If(text_field Is Nothing, "", CStr(text_field.GetValue(open))))
                    open.DialogResult = If(respond Is Nothing, DialogResult.OK, respond(open))
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            watch.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' Fills a file dialog's name box with path and presses its Open or Save button.
    ''' </summary>
    Public Function ChooseFile(ByVal dialog As FileDialog, ByVal path As String) As Func(Of Form, DialogResult)
        Return Function(open As Form)
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                   CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                   Return open.DialogResult
               End Function
    End Function

    ''' <summary>
    ''' Picks path in a folder dialog and presses OK.
    ''' </summary>
    Public Function ChooseFolder(ByVal dialog As FolderBrowserDialog, ByVal path As String) As Func(Of Form, DialogResult)
        Return Function(open As Form)
                   GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dialog, path)
                   Return DialogResult.OK
               End Function
    End Function

    ''' <summary>
    ''' A TxtInOut folder with file.cio and print.prt as the model writes them, in CRLF lines.
    ''' </summary>
    Public Function NewTxtInOut() As String
        Dim folder As String = NewFolder()
        IO.File.WriteAllText(IO.Path.Combine(folder, "file.cio"), "file.cio: written by the model" & vbCrLf &
            "simulation        time.sim          print.prt         object.prt" & vbCrLf &
            "chg               cal_parms.cal     null              null" & vbCrLf)
        IO.File.WriteAllText(IO.Path.Combine(folder, "print.prt"), "print.prt: written by the model" & vbCrLf &
            "objects                   daily       monthly        yearly         avann" & vbCrLf &
            "channel_sd                   n             n             n             n" & vbCrLf)
        Return folder
    End Function

    ''' <summary>
    ''' Writes a project file for a new TxtInOut folder, with the given elements before its settings.
    ''' </summary>
    Public Function NewProjectFile(Optional ByVal name As String = "demo", Optional ByVal elements As String = "", Optional ByVal runs As Integer = 100) As String
        Dim folder As String = NewTxtInOut()
        Dim ipj As String = IO.Path.Combine(folder, name & ".ipj")
        IO.File.WriteAllText(ipj, "<IPEAT_plus_Project><project_id id=""prj_info""><PrjName>" & name & "</PrjName><TxtInOutDir>" & folder &
            "</TxtInOutDir></project_id>" & elements & "<calibration_settings id=""settings""><objective_function>nse</objective_function>" &
            "<total_years_sim>7</total_years_sim><starting_year>1979</starting_year><warm_up>2</warm_up><time_step>0</time_step>" &
            "<starting_pars>0</starting_pars><pertubation_factor>0.2</pertubation_factor><number_of_runs>" & runs & "</number_of_runs>" &
            "<restart_mechanism>0</restart_mechanism></calibration_settings></IPEAT_plus_Project>")
        Return ipj
    End Function

    ''' <summary>
    ''' Opens a project as a user does: Open Existing, the project file's path, Open.
    ''' </summary>
    Public Sub OpenProject(ByVal form As main, ByVal ipj As String)
        form.open_project_button.PerformClick()
        form.txtinout_path.Text = ipj
        form.open_prj_button.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' An observation CSV file with the given lines, in a folder of its own.
    ''' </summary>
    Public Function NewCsv(ByVal ParamArray lines() As String) As String
        Dim file As String = IO.Path.Combine(NewFolder(), "obs.csv")
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' A new empty folder for one test.
    ''' </summary>
    Public Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ipeat_test_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
