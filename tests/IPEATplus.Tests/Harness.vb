Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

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
        ui.Invoke(New MethodInvoker(Sub()
                                        Try
                                            body()
                                        Catch ex As Exception
                                            failure = ex
                                        End Try
                                    End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A new main form made as the program makes it (My.Forms' instance, the one the other forms
    ''' reach as main), shown so that main_Load runs, with the settings at their defaults.
    ''' </summary>
    Public Function OpenMain(Optional ByVal theme As String = "red") As main
        My.MyProject.Forms.main = Nothing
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
    ''' A new empty folder for one test.
    ''' </summary>
    Public Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ipeat_test_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
