Imports System.IO
Imports System.Net
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One UI thread for every test: the player's forms are its default instances, which belong to the
''' thread that made them, and their timers and dialogs need that thread's message loop.
''' </summary>
Friend Module Ui
    Private ReadOnly host As Form = StartHost()

    Private Function StartHost() As Form
        Dim ready As New ManualResetEvent(False)
        Dim frm As Form = Nothing
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    frm = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                    Dim unused = frm.Handle
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                ready.Set()
                                If failure Is Nothing Then Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New InvalidOperationException("No window can open: is there a display?", failure)
        Return frm
    End Function

    Public Sub [Do](ByVal action As Action)
        host.Invoke(action)
    End Sub

    Public Function [Get](Of T)(ByVal func As Func(Of T)) As T
        Return CType(host.Invoke(func), T)
    End Function

    ''' <summary>For an action that opens a modal window: returns at once.</summary>
    Public Sub Post(ByVal action As Action)
        host.BeginInvoke(action)
    End Sub

    ''' <summary>Waits until the condition, read on the UI thread, holds.</summary>
    Public Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            If [Get](condition) Then Return True
            Thread.Sleep(50)
        End While
        Return False
    End Function

    ''' <summary>Waits for an open window with the title.</summary>
    Public Function WaitForWindow(ByVal title As String) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Text = title)
                      Return found IsNot Nothing
                  End Function)
        Return found
    End Function

    ''' <summary>Closes a window and waits until it is gone.</summary>
    Public Sub CloseWindow(ByVal window As Form)
        [Do](Sub() window.Close())
        ' A dialog counts as shown until its ShowDialog has returned.
        WaitUntil(Function() Not window.Visible AndAlso Not window.Modal)
    End Sub

    ''' <summary>Waits for a message box with the title (any, given Nothing), answers it with the
    ''' button named or else closes it, and returns its title and text.</summary>
    Public Function CloseMessage(ByVal title As String, Optional ByVal answer As String = Nothing) As String
        Dim said As String = Nothing
        WaitUntil(Function()
                      Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso x.GetType().Name = "MessageBoxForm" AndAlso (title Is Nothing OrElse x.Text = title))
                      If box Is Nothing Then Return False
                      ' Mono's message box draws its text itself and keeps it in this field.
                      Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                      said = box.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(box)))
                      Dim button As Button = box.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
                      If button IsNot Nothing Then button.PerformClick() Else box.Close()
                      Return True
                  End Function)
        Return said
    End Function

    ''' <summary>The main window, shown as the program shows it, with settings fresh and the
    ''' connection check pointed at a server on this machine. Given settings to change, a new
    ''' window starts with them.</summary>
    Public Function MainWindow(Optional ByVal setup As Action(Of FentaRix.My.MySettings) = Nothing) As FentaRix.frmMain
        Return [Get](Function()
                         ' Windows a failed test left open go first.
                         For Each left As Form In Application.OpenForms.Cast(Of Form).ToList()
                             If left IsNot host AndAlso Not TypeOf left Is FentaRix.frmMain Then left.Close()
                         Next
                         Dim f As FentaRix.frmMain = FentaRix.My.MyProject.Forms.frmMain
                         If setup IsNot Nothing AndAlso f.Visible Then
                             f.Close()
                             f = FentaRix.My.MyProject.Forms.frmMain
                         End If
                         If Not f.Visible Then
                             ResetSettings()
                             If setup IsNot Nothing Then
                                 setup(FentaRix.My.MySettings.Default)
                                 FentaRix.My.MySettings.Default.Save()
                             End If
                             f.Show()
                         End If
                         Return f
                     End Function)
    End Function

    Public Sub ResetSettings()
        Dim s = FentaRix.My.MySettings.Default
        s.Reset()
        s.ConnectionCheckUrl = Server.Url
        s.AutoUpdate = False
        s.Save()
    End Sub

    Public ReadOnly Property Server As LocalServer = New LocalServer()

    ''' <summary>An address on this machine where nothing answers.</summary>
    Public Function DeadUrl() As String
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    ''' <summary>Writes a silent, tagged WAV file of the given length into a new folder.</summary>
    Public Function MakeSong(ByVal name As String, ByVal artist As String, ByVal title As String, Optional ByVal seconds As Integer = 4, Optional ByVal folder As String = Nothing) As String
        If folder Is Nothing Then folder = Path.Combine(Path.GetTempPath(), "fentarix-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name)
        Dim samples As Integer = 8000 * seconds
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + samples) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(samples) : w.Write(Enumerable.Repeat(CByte(128), samples).ToArray())
        End Using
        Using tagged As TagLib.File = TagLib.File.Create(file)
            tagged.Tag.Performers = {artist}
            tagged.Tag.Title = title
            tagged.Tag.Album = "Album of " & artist
            tagged.Save()
        End Using
        Return file
    End Function
End Module

''' <summary>A web server on 127.0.0.1 answering the paths given to it.</summary>
Public Class LocalServer
    Private ReadOnly listener As New HttpListener
    Public ReadOnly Pages As New Dictionary(Of String, Byte())
    Public ReadOnly Url As String

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Url = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(Url)
        listener.Start()
        Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim body As Byte() = Nothing
            If Pages.TryGetValue(ctx.Request.Url.AbsolutePath, body) Then
                ctx.Response.ContentLength64 = body.Length
                ctx.Response.OutputStream.Write(body, 0, body.Length)
            Else
                ctx.Response.StatusCode = 404
            End If
            ctx.Response.Close()
        End While
    End Sub
End Class
