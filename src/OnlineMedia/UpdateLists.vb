Imports Telerik.WinControls.UI
Imports System.IO
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

Partial Public Class UpdateLists
    ''' <summary>
    ''' Created in Load rather than in the constructor, then handed to tobj once the form is shown.
    ''' </summary>
    Dim pb As RadProgressBar
    ''' <summary>
    ''' Does the downloading. Its CanClose flag is what Timer1 polls to close the dialog.
    ''' </summary>
    Dim tobj As UpdateProgressBar = New UpdateProgressBar()

    Public Sub New()
        InitializeComponent()
        ' Shown fires after Load, so pb already exists when UpdateLists_Shown passes it to tobj.
        AddHandler Me.Shown, AddressOf UpdateLists_Shown
    End Sub

    Private Sub UpdateLists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        pb = New RadProgressBar()
        pb.Width = 280
        pb.Location = New Point(20, 33)
        Me.Controls.Add(pb)

    End Sub
    ''' <summary>
    ''' Hands the progress bar and the form to tobj and runs its Update on a background thread, so
    ''' the dialog paints while Timer1 waits for CanClose. A failed update (no list host, a file that
    ''' can't be written) is told to the user and the dialog closes.
    ''' </summary>
    Private Sub UpdateLists_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        tobj.pb = pb
        tobj.MainFrm = Me
        AddHandler tobj.Finished, AddressOf Finished
        Dim worker As New System.Threading.Thread(Sub()
                                                      Try
                                                          tobj.Update()
                                                      Catch ex As Exception
                                                          tobj.CanClose = True
                                                          MsgBox(ex.Message)
                                                      End Try
                                                  End Sub)
        ' Marked as a background thread so a download still in progress doesn't keep the process
        ' alive after the application's foreground threads end.
        worker.IsBackground = True
        worker.Start()
    End Sub
    Public Sub Finished()

    End Sub
    ''' <summary>
    ''' Polls tobj.CanClose on the UI thread. The worker sets it after all files are saved, or when
    ''' Update throws.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If tobj.CanClose = True Then
            Me.Close()
        End If
    End Sub
End Class


''' <summary>
''' Downloads each file named in the remote update list into the application's folder, advancing pb
''' by one for each listed line.
''' </summary>
Public Class UpdateProgressBar
    Public pb As RadProgressBar
    Public Event Finished()
    Public MainFrm As Form
    Public CanClose As Boolean = False
    ''' <summary>
    ''' Reads the list twice. The first pass only counts lines to set pb.Maximum, and the second
    ''' downloads each line, so a 3-line list gives Maximum 3 and three download calls.
    ''' </summary>
    Public Sub Update()
        Dim strLine As String
        Dim lines As Integer

        Dim HTTPreq As HttpWebRequest = HttpWebRequest.Create("http://www.lists-host.example/UpdateList.txt")
        Dim HTTPresp As HttpWebResponse = HTTPreq.GetResponse()
        Dim MyReader As New StreamReader(HTTPresp.GetResponseStream)


        Do While Not MyReader.EndOfStream
            MyReader.ReadLine()
            lines += 1
        Loop
        pb.Maximum = lines
        MyReader.Close()
        HTTPresp.Close()


        HTTPreq = HttpWebRequest.Create("http://www.lists-host.example/UpdateList.txt")
        HTTPresp = HTTPreq.GetResponse()
        MyReader = New StreamReader(HTTPresp.GetResponseStream)

        Do While Not MyReader.EndOfStream
            strLine = MyReader.ReadLine()
            download(strLine)
        Loop
        HTTPresp.Close()
        MyReader.Close()
        RaiseEvent Finished()
        ' CanClose is set before the message box, so the dialog can close while that message is
        ' still showing.
        CanClose = True
        MsgBox("Changes in lists will be available next time you start OnlineMedia")
    End Sub
    ''' <summary>
    ''' Fetches one listed path from the list host and saves it under the startup folder at the same
    ''' relative path.
    ''' </summary>
    Public Sub download(ByVal line As String)
        Dim b() As Byte = New Byte(4096) {}

        ' Adds exactly one trailing separator, so a base of C:\App becomes C:\App\ and a target in
        ' C:\App2\ doesn't pass the prefix check.
        Dim baseDir As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim targetPath As String = Path.GetFullPath(Application.StartupPath & "\" & line)
        ' A line that resolves outside the startup folder, such as ..\x.txt, is skipped but still
        ' counted, so pb can reach Maximum.
        If Not targetPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
            pb.Value1 += 1
            Return
        End If

        Dim HTTPreq As HttpWebRequest = HttpWebRequest.Create("http://www.lists-host.example/" & line)
        Dim HTTPresp As HttpWebResponse = HTTPreq.GetResponse()
        Dim HTTPstream As Stream = HTTPresp.GetResponseStream()
        Dim readsize As Integer
        Dim MemStream As New MemoryStream
        ' The whole response is buffered in memory before the file is opened, so a failed read
        ' leaves any existing file untouched.
        Do
            readsize = HTTPstream.Read(b, 0, 4096)
            If (readsize > 0) Then
                MemStream.Write(b, 0, readsize)
            End If
        Loop While (readsize > 0)
        ' FileMode.Create overwrites an existing file. A missing subfolder makes this throw, which
        ' ends Update, and UpdateLists_Shown reports it.
        Dim Filstream As New FileStream(targetPath, FileMode.Create, FileAccess.Write)
        Filstream.Write(MemStream.ToArray(), 0, CInt(MemStream.Length))
        MemStream.Close()
        pb.Value1 += 1
        HTTPresp.Close()
        HTTPstream.Close()
        Filstream.Close()
    End Sub


End Class
