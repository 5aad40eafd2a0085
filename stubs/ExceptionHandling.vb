' Stand-in for the ExceptionHandling library (unhandled and handled exception managers) that no
' registry serves. No mail server exists here, so nothing is ever mailed.
Imports System.IO

Namespace ExceptionHandling

    Public NotInheritable Class UnhandledExceptionManager
        Public Shared Property IgnoreDebugErrors As Boolean
        Public Shared Property SendEmail As Boolean
        Public Shared Property MailAddress As String
        Public Shared Property LogToFile As Boolean = True
        ''' <summary>
        ''' LogToEventLog, TakeScreenshot and EmailScreenshot are only stored in this stub and
        ''' nothing reads them, so no event log entry or screenshot is ever made here, whatever they
        ''' are set to.
        ''' </summary>
        Public Shared Property LogToEventLog As Boolean
        Public Shared Property TakeScreenshot As Boolean
        Public Shared Property DisplayDialog As Boolean = True
        Public Shared Property EmailScreenshot As Boolean
        Public Shared Property KillAppOnException As Boolean = True
        Public Shared Property ContactInfo As String = ""

        Private Shared _hooked As Boolean

        ''' <summary>Catches the UI thread's and the domain's unhandled exceptions.</summary>
        Public Shared Sub [AddHandler](Optional ByVal blnConsoleApp As Boolean = False)
            If _hooked OrElse (IgnoreDebugErrors AndAlso Debugger.IsAttached) Then Exit Sub
            _hooked = True
            If Not blnConsoleApp Then
                System.Windows.Forms.Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                AddHandler Application.ThreadException, Sub(s, e) Handle(e.Exception)
            End If
            AddHandler AppDomain.CurrentDomain.UnhandledException, Sub(s, e) Handle(TryCast(e.ExceptionObject, Exception))
        End Sub

        ''' <summary>The log file, beside the program.</summary>
        Private Shared ReadOnly Property LogPath As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UnhandledExceptionLog.txt")
            End Get
        End Property

        Private Shared Sub Handle(ByVal ex As Exception)
            Dim text As String = DateTime.Now.ToString("u") & " " & If(ex Is Nothing, "Unknown error", ex.ToString())
            If LogToFile Then
                Try
                    File.AppendAllText(LogPath, text & Environment.NewLine)
                Catch
                End Try
            End If
            If DisplayDialog Then
                MessageBox.Show("An unexpected error has occurred." & Environment.NewLine & Environment.NewLine & text & Environment.NewLine & Environment.NewLine & "Contact: " & ContactInfo, "Unhandled Exception", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
            If KillAppOnException Then Environment.Exit(1)
        End Sub
    End Class

    Public NotInheritable Class HandledExceptionManager
        Public Enum UserErrorDefaultButton
            [Default] = 0
        End Enum

        Public Shared Property EmailError As Boolean

        ''' <summary>Shows what happened, how the user is affected, what to do and the exception.</summary>
        Public Shared Function ShowDialog(ByVal strWhatHappened As String, ByVal strHowUserAffected As String, ByVal strWhatUserCanDo As String, ByVal objException As Exception, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal Icon As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal DefaultButton As UserErrorDefaultButton = UserErrorDefaultButton.Default) As DialogResult
            Dim body As String = "What happened:" & Environment.NewLine & strWhatHappened & Environment.NewLine & Environment.NewLine &
                "How this will affect you:" & Environment.NewLine & strHowUserAffected & Environment.NewLine & Environment.NewLine &
                "What you can do about it:" & Environment.NewLine & strWhatUserCanDo
            If objException IsNot Nothing Then body &= Environment.NewLine & Environment.NewLine & "Details:" & Environment.NewLine & objException.Message
            ' The DefaultButton argument is ignored in this stub: the message box always makes its
            ' first button the default, whatever value is passed.
            Return MessageBox.Show(body, Application.ProductName, Buttons, Icon, MessageBoxDefaultButton.Button1)
        End Function
    End Class

End Namespace
