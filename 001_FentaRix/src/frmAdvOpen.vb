Imports System.IO
Imports System.Runtime
Imports System.Runtime.InteropServices

Public Class frmAdvOpen
    Dim PlayFormat As String
    Dim PlayObject As String

#Region " Variables "
    ' These variables are for populating the drives
    ' It also sets variables
    Dim DrivesPopu As Boolean = False
    Dim allDrives() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
    Dim d As System.IO.DriveInfo
    Dim NoOfDrives As Integer = 0
#End Region

    Private Const INVALID_HANDLE_VALUE As Integer = -1
    Private Const OPEN_EXISTING As Integer = 3
    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000
    Private Const IOCTL_STORAGE_EJECT_MEDIA As Integer = &H2D4808

    Private Declare Ansi Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As IntPtr) As IntPtr
    Private Declare Ansi Function DeviceIoControl Lib "kernel32" (ByVal hDevice As IntPtr, ByVal dwIoControlCode As Integer, ByVal lpInBuffer As IntPtr, ByVal nInBufferSize As Integer, ByVal lpOutBuffer As IntPtr, ByVal nOutBufferSize As Integer, ByRef lpBytesReturned As Integer, ByVal lpOverlapped As IntPtr) As Integer
    Private Declare Ansi Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Integer

    Private Sub frmAdvOpen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This populates the drive listbox with the name of the drives
        For Each d In allDrives
            ' NoOfDrives works as a 0/1 flag, not a count. Setting SelectedIndex raises
            ' SelectedIndexChanged, which fills PlayObject.
            If d.DriveType = System.IO.DriveType.CDRom And DrivesPopu = False Then
                cbDrives.Items.Add(d.Name)
                cbDrives.SelectedIndex = 0
                NoOfDrives = 1
            End If
        Next

        ' A placeholder is selected so SelectedItem is never Nothing in the radio button handlers.
        If NoOfDrives = 0 Then
            cbDrives.Items.Add("No Drives Detected")
            cbDrives.SelectedIndex = 0
        End If
        
        DrivesPopu = True
    End Sub

    ''' <summary>
    ''' StartupTab is zero-based: 0 is File, 1 is Disc, 2 is Network.
    ''' </summary>
    Public Sub LoadTab(ByVal StartupTab As Integer)
        ' This function sets the startup tab to the requested one

        tabcAdvOpen.SelectTab(StartupTab)
    End Sub

    Private Sub rbDVD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDVD.CheckedChanged
        If rbDVD.Checked = True Then
            PlayFormat = "dvd://"
            PlayObject = cbDrives.SelectedItem.ToString
        End If

    End Sub

    Private Sub rbAudioCD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAudioCD.CheckedChanged
        If rbAudioCD.Checked = True Then
            PlayFormat = "cdda://"
            PlayObject = cbDrives.SelectedItem.ToString
        End If
    End Sub

    Private Sub rbVCD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVCD.CheckedChanged
        If rbVCD.Checked = True Then
            PlayFormat = "vcd://"
            PlayObject = cbDrives.SelectedItem.ToString
        End If
    End Sub

    Private Sub cbDrives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDrives.SelectedIndexChanged
        PlayObject = cbDrives.SelectedItem.ToString
    End Sub

    Private Sub btnEject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEject.Click
        If NoOfDrives > 0 Then
            ' Drive names look like "D:\"; Remove(1, 2) keeps only the letter, so "D:\" becomes
            ' "D". The NoOfDrives check keeps the "No Drives Detected" placeholder from ever
            ' reaching EjectCDRom. A drive that another program holds is reported, not thrown.
            Try
                EjectCDRom(cbDrives.SelectedItem.ToString.Remove(1, 2))
            Catch ex As IOException
                MessageBox.Show(ex.Message, "DaltaNo Open Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub EjectThread()
        EjectCDRom(cbDrives.SelectedItem.ToString.Remove(1, 2))
    End Sub

    Private Sub EjectCDRom(ByVal driveletter As String)
        Dim handle As IntPtr
        Dim bytesReturned As Integer

        ' Builds a volume path, e.g. "D" becomes "\\.\D:" once the colon is added below. The eject
        ' control code has to be sent to the device, not to a file on it.
        Dim filename As String = "\\.\" + driveletter

        If Not filename.EndsWith(":") Then
            filename = filename & ":"
        End If

        ' Share mode 0 asks for exclusive access, so the open can fail while another program holds
        ' the drive. That failure surfaces as the IOException below.
        handle = CreateFile(filename, GENERIC_READ Or GENERIC_WRITE, 0, IntPtr.Zero, OPEN_EXISTING, 0, IntPtr.Zero)

        If CInt(handle) = INVALID_HANDLE_VALUE Then
            Throw New IOException("Could not open drive " & driveletter)
        End If

        DeviceIoControl(handle, IOCTL_STORAGE_EJECT_MEDIA, IntPtr.Zero, 0, IntPtr.Zero, 0, bytesReturned, IntPtr.Zero)

        CloseHandle(handle)
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' This sub opens a file browser dialog box and the user can select the drive they want
        Dim DiscBrowseResults As DialogResult = DiscBrowse.ShowDialog()

        ' Any result but Cancel takes the chosen folder, such as a VIDEO_TS directory, as the play
        ' object. The combo box shows it, but its selected item is unchanged.
        If DiscBrowseResults <> Windows.Forms.DialogResult.Cancel Then
            cbDrives.Text = DiscBrowse.SelectedPath
            PlayObject = DiscBrowse.SelectedPath
        End If
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' Play does nothing until a format is set. After the network group is entered, a protocol
        ' must be chosen first.
        If Not PlayFormat = "" Then
            My.Forms.frmMain.OpnFile(PlayFormat + PlayObject)
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' This cancels 
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears any disc choice so a drive path is never joined to a network protocol.
    ''' </summary>
    Private Sub gbNetworkProtocol_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbNetworkProtocol.Enter
        PlayFormat = ""
        PlayObject = ""
    End Sub

    Private Sub cbProtocol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProtocol.SelectedIndexChanged
        PlayFormat = cbProtocol.SelectedItem.ToString.ToLower & "://"

        If cbProtocol.SelectedIndex = 6 Then ' UDP | UDP requires Port & Timeshifting options enabled
            nudPort.Enabled = True
            cbTimeshifting.Enabled = True
            PlayObject = txtAddress.Text & "@:" & nudPort.Value & If(cbTimeshifting.Checked, " :access-filter=timeshift", "")
        ElseIf cbProtocol.SelectedIndex = 5 Or cbProtocol.SelectedIndex = 6 Then ' RTP | RTP requires Port options Enabled
            nudPort.Enabled = True
            cbTimeshifting.Enabled = False
            PlayObject = txtAddress.Text & "@:" & nudPort.Value
        Else ' Rest do not require port or timeshifting options
            nudPort.Enabled = False
            cbTimeshifting.Enabled = False
            PlayObject = txtAddress.Text
        End If
    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged
        ' An index of -1 means no protocol is chosen, and PlayFormat is then left as it was.
        If Not cbProtocol.SelectedIndex = -1 Then PlayFormat = cbProtocol.SelectedItem.ToString.ToLower & "://"

        ' Repeats the protocol handler's rules so that typing after picking a protocol keeps
        ' PlayObject current.
        If Not cbProtocol.SelectedIndex = -1 And cbProtocol.SelectedIndex = 6 Then ' UDP | UDP requires Port & Timeshifting options enabled
            nudPort.Enabled = True
            cbTimeshifting.Enabled = True
            PlayObject = txtAddress.Text & "@:" & nudPort.Value & If(cbTimeshifting.Checked, " :access-filter=timeshift", "")
        ElseIf Not cbProtocol.SelectedIndex = -1 And (cbProtocol.SelectedIndex = 5 Or cbProtocol.SelectedIndex = 6) Then ' RTP | RTP requires Port options Enabled
            nudPort.Enabled = True
            cbTimeshifting.Enabled = False
            PlayObject = txtAddress.Text & "@:" & nudPort.Value
        Else ' Rest do not require port or timeshifting options
            nudPort.Enabled = False
            cbTimeshifting.Enabled = False
            PlayObject = txtAddress.Text
        End If
    End Sub

    Private Sub cbTimeshifting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTimeshifting.CheckedChanged
        ' Unchecking rebuilds address and port without the timeshift filter.
        If Not cbProtocol.SelectedIndex = -1 And cbProtocol.SelectedIndex = 6 And cbTimeshifting.Checked = True Then
            nudPort.Enabled = True
            PlayObject = txtAddress.Text & "@:" & nudPort.Value & " :access-filter=timeshift"
        Else
            PlayObject = txtAddress.Text & "@:" & nudPort.Value
        End If
    End Sub
End Class
