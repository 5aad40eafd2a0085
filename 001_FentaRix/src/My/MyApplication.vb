' Sets up crash reporting and makes sure a per-user config file exists when the app starts, and
' passes file arguments from later launches to the running main form. Exception handling is
' configured first, so errors while creating the config file are already handled by it.
Imports ExceptionHandling

Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            UnhandledExceptionManager.AddHandler(False)
            UnhandledExceptionManager.IgnoreDebugErrors = True
            ' The ErrorReporting setting decides whether crash reports are emailed; when it is
            ' off, a placeholder address replaces the support address.
            If My.Settings.ErrorReporting = True Then
                UnhandledExceptionManager.SendEmail = True
                UnhandledExceptionManager.MailAddress = "support+fentarix@vendor.example"
            ElseIf My.Settings.ErrorReporting = False Then
                UnhandledExceptionManager.SendEmail = False
                UnhandledExceptionManager.MailAddress = "null@localhost.null"
            End If
            UnhandledExceptionManager.LogToFile = True
            UnhandledExceptionManager.LogToEventLog = True
            UnhandledExceptionManager.TakeScreenshot = False
            UnhandledExceptionManager.DisplayDialog = True
            UnhandledExceptionManager.EmailScreenshot = False
            UnhandledExceptionManager.KillAppOnException = True
            UnhandledExceptionManager.ContactInfo = "Vendor Support at support+fentarix@vendor.example"

            Dim userCfgPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName
            ' This checks for the config file itself, not the folder; CreateDirectory does nothing
            ' to an existing folder, and WriteAllText without append leaves an empty file.
            Dim dirExists As Boolean = My.Computer.FileSystem.FileExists(userCfgPath & "\cfg.config")
            If dirExists = False Then
                My.Computer.FileSystem.CreateDirectory(userCfgPath)
                My.Computer.FileSystem.WriteAllText(userCfgPath & "\cfg.config", String.Empty, False)
            End If
        End Sub
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Dim paramPrefix As String = "" 'put your parameter starting string here
            Dim fileToOpen As String = ""
            For Each s As String In e.CommandLine
                ' With an empty prefix every argument matches, so the last one wins:
                ' {"a.txt","b.txt"} opens b.txt. Remove works on the original casing.
                If s.ToLower.StartsWith(paramPrefix) Then
                    fileToOpen = s.Remove(0, paramPrefix.Length)
                End If
            Next
            If fileToOpen = "" Then 'no file specified. So, we'll just bring the app to the foreground
                Exit Sub
            Else 'file is specified. 
                frmMain.OpnFile(fileToOpen) 'load the file
            End If
        End Sub
    End Class
End Namespace
