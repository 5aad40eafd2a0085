' Fills an About dialog with application, user, OS and runtime details, and shows or hides the
' embedded advert browser based on a connection check and a settings flag. The logo click and the
' Deactivate handler share the MPlay field: clicks toggle a looping sound, and losing focus resets
' it. Other handlers launch the system information tool or a donation page, showing a warning box
' if the launch fails, and open other modal forms, one of them only after a connection check.
Imports LukeSw.Windows.Forms

Public NotInheritable Class frmAbout
    ''' <summary>
    ''' Sound state, only ever 0 (stopped) or 1 (looping); set to 0 on load and on Deactivate.
    ''' </summary>
    Dim MPlay As Integer
    Private CheckConn As New CheckInternetConnection

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtProdVersion.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        ' Initialize all of the text displayed on the About Box.

        labelUserName.Text = My.User.Name
        labelOSDescription.Text = My.Computer.Info.OSFullName
        labelProductVersion.Text = "Version " & My.Computer.Info.OSVersion
        ' Keeps only the first three characters of the runtime version, so "4.0.30319.42" shows as
        ' "4.0".
        labelFramework.Text = ".NET Framework Version " & Environment.Version.ToString.Substring(0, 3)

        txtCopyright.Text = My.Application.Info.Copyright
        MPlay = 0

        Dim Connected As Boolean = CheckConn.IsConnected
        ' Hiding here first means that when the advert is enabled but offline, neither branch
        ' below runs and it stays hidden.
        If Not Connected Then
            wbAds.Visible = False
        End If

        ' The advert shows only when it is enabled and the connection check passed.
        If My.Settings.AdvertDisable = False And Connected Then
            wbAds.Visible = True
        ElseIf My.Settings.AdvertDisable = True Then
            wbAds.Visible = False
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnSystemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemInfo.Click
        ' Stops any logo sound before launching the external tool.
        My.Computer.Audio.Stop()
        Try
            Dim SI As New System.Diagnostics.ProcessStartInfo("msinfo32.exe")
            SI.WindowStyle = ProcessWindowStyle.Normal
            System.Diagnostics.Process.Start(SI)

        Catch ex As Exception
            MessageBox.Show("Microsoft System Informtion could not be found. Please contact you administrator", "DaltaNo Open Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub imgLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgLogo.Click
        ' A click at 0 starts the resource sound looping in the background and sets 1; a click at
        ' 1 stops it and sets 0.
        If MPlay = 0 Then
            My.Computer.Audio.Play(My.Resources.resStrangelet, AudioPlayMode.BackgroundLoop)
            MPlay = 1
        ElseIf MPlay = 1 Then
            My.Computer.Audio.Stop()
            MPlay = 0
        End If

    End Sub

    ''' <summary>
    ''' Stops the loop whenever the form loses focus, so the next logo click plays it again.
    ''' </summary>
    Private Sub frmAbout_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        My.Computer.Audio.Stop()
        MPlay = 0

    End Sub

    Private Sub AboutTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTab.Click

    End Sub

    Private Sub frmAbout_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        frmBigM.ShowDialog()

    End Sub

    Private Sub imgGold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgGold.Click
        ' When offline, shows an error dialog with a single OK button and does not open the next
        ' form.
        If Not CheckConn.IsConnected Then
            Dim msgbox As New VDialog
            With msgbox
                .WindowTitle = "No Internet Connection"
                .MainIcon = VDialogIcon.Error
                .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.OK)}
                .DefaultButton = VDialogDefaultButton.Button1
                .MainInstruction = "No Internet Conntection Detected"
                .Content = "Unable to connect verification server." & ControlChars.CrLf _
                    & "No Internet Conntection Detected"
                .Sound = VDialogSound.Error
                .Show()
            End With
        ElseIf CheckConn.IsConnected Then
            frmMSC.ShowDialog()
        End If

    End Sub

    Private Sub imgDonate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgDonate.Click
        Try
            ' The URL goes to the system's default handler; any exception from starting it becomes
            ' a warning box instead of propagating.
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")

        Catch ex As Exception
            MessageBox.Show("Unable to Launch the Donate utility. Please contact you administrator", "DaltaNo Open Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
