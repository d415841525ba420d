Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Telerik.WinControls.UI

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The tests that use the program's forms; when they are done, the forms are closed.</summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramRun)
End Class

Public Class ProgramRun
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() Application.Exit())
    End Sub
End Class

''' <summary>
''' Runs each test on one UI thread with a message loop, as the program runs its forms, with the
''' program's data in the test process's program folder (Application.StartupPath).
''' </summary>
Friend Module Ui
    Private ReadOnly host As Control = StartHost()

    Private Function StartHost() As Control
        ProvideProgramFolder()
        ' Each start of the main window keeps its ad's response open, as the program does once.
        System.Net.ServicePointManager.DefaultConnectionLimit = 100
        Dim ready As New ManualResetEvent(False)
        Dim created As Control = Nothing
        Dim thread As New Thread(Sub()
                                     created = New Control()
                                     created.CreateControl()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        Return created
    End Function

    ''' <summary>The test process's program folder is the test host's: the lists are put there for the run.</summary>
    Private Sub ProvideProgramFolder()
        Dim source As String = IO.Path.GetDirectoryName(GetType(Ui).Assembly.Location)
        If IO.Path.GetFullPath(source).TrimEnd("/"c) = IO.Path.GetFullPath(Application.StartupPath).TrimEnd("/"c) Then Return
        Dim copied As New List(Of String)
        For Each file As String In IO.Directory.GetFiles(source, "*.xml")
            Dim target As String = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(file))
            If Not IO.File.Exists(target) Then copied.Add(target)
            IO.File.Copy(file, target, True)
        Next
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() copied.ForEach(AddressOf IO.File.Delete)
    End Sub

    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Lets the forms handle what is waiting, as the message loop does between user actions.</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 100)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    Public ReadOnly Property Forms() As Global.OnlineMedia.My.MyProject.MyForms
        Get
            Return Global.OnlineMedia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The program's main window, started as the program starts it.</summary>
    Public Function MainForm() As Global.OnlineMedia.Form1
        Dim form As Global.OnlineMedia.Form1 = Forms.Form1
        If Not form.Visible Then form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Calls one of a form's own event handlers, as the event it handles does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal handler As String, ByVal sender As Object, Optional ByVal e As EventArgs = Nothing)
        Dim method As MethodInfo = target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            method.Invoke(target, If(method.GetParameters().Length = 0, Nothing, New Object() {sender, If(e, EventArgs.Empty)}))
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Public Function Grids(ByVal strip As RadTabStrip) As List(Of RadGridView)
        Return strip.Items.Cast(Of TabItem)().Select(Function(t) t.ContentPanel.Controls.OfType(Of RadGridView)().Single()).ToList()
    End Function

    ''' <summary>Selects the shown row of the named station, as a click on it does.</summary>
    Public Sub SelectStation(ByVal grid As RadGridView, ByVal station As String)
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
        For Each row As DataGridViewRow In view.Rows
            row.Selected = Equals(row.Cells("Stacija").Value, station)
        Next
    End Sub

    ''' <summary>Double-clicks the selected row, as the user does.</summary>
    Public Sub DoubleClick(ByVal grid As RadGridView)
        grid.GetType().GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>The lines the grid shows, group headers included.</summary>
    Public Function ShownLines(ByVal grid As RadGridView) As List(Of String)
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
        Return view.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Where(Function(c) c.Value IsNot Nothing).Select(Function(c) c.Value.ToString().Trim()))).ToList()
    End Function

    ''' <summary>Answers the next message box with OK, as the user does, and returns its text (the box draws it itself).</summary>
    Public Function AnswerMessageBox(ByVal during As Action) As String
        Dim text As String = Nothing
        Dim timer As New System.Windows.Forms.Timer()
        timer.Interval = 100
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If open.GetType().Name.Contains("MessageBox") Then
                                           open.Invoke(New MethodInvoker(Sub()
                                                                             text = String.Join(" ", open.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(open)))
                                                                             open.Controls.OfType(Of Button)().First().PerformClick()
                                                                         End Sub))
                                           timer.Stop()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        during()
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        While text Is Nothing AndAlso DateTime.Now < until
            Pump(50)
        End While
        timer.Stop()
        Return text
    End Function
End Module
