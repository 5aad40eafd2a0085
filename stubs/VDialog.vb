' Stand-in for LukeSw.Windows.Forms' VDialog, a task dialog that no registry serves: a Form that
' shows the window title, main instruction, content, the custom control and the buttons, and
' returns the button pressed.
Namespace LukeSw.Windows.Forms

    Public Enum VDialogResult
        None = 0
        OK = 1
        Cancel = 2
    End Enum

    Public Enum VDialogIcon
        None
        [Error]
        Shield
    End Enum

    Public Enum VDialogDefaultButton
        Button1
    End Enum

    Public Enum VDialogSound
        None
        [Error]
    End Enum

    Public Class VDialogButton
        Public ReadOnly Result As VDialogResult

        Public Sub New(ByVal result As VDialogResult)
            Me.Result = result
        End Sub
    End Class

    Public Class VDialog
        Public Property WindowTitle As String = ""
        Public Property MainInstruction As String = ""
        Public Property Content As String = ""
        Public Property MainIcon As VDialogIcon
        Public Property Buttons As VDialogButton() = {New VDialogButton(VDialogResult.OK)}
        Public Property DefaultButton As VDialogDefaultButton
        Public Property Sound As VDialogSound
        Public Property Owner As IWin32Window
        ''' <summary>
        ''' LockSystem is only stored here and Show never reads it, so the dialog is modal only to
        ''' its owner.
        ''' </summary>
        Public Property LockSystem As Boolean
        Public Property CustomControl As Control

        Public Function Show() As VDialogResult
            Dim result As VDialogResult = VDialogResult.None
            Using frm As New Form()
                frm.Text = WindowTitle
                frm.FormBorderStyle = FormBorderStyle.FixedDialog
                frm.MinimizeBox = False
                frm.MaximizeBox = False
                frm.StartPosition = FormStartPosition.CenterParent
                frm.Width = 420
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10), .WrapContents = False}
                Dim ico As Icon = IconFor(MainIcon)
                If ico IsNot Nothing Then flow.Controls.Add(New PictureBox With {.Image = ico.ToBitmap(), .Size = New Size(32, 32)})
                flow.Controls.Add(New Label With {.Text = MainInstruction, .AutoSize = True, .MaximumSize = New Size(380, 0), .Font = New Font(frm.Font.FontFamily, 11, FontStyle.Bold)})
                flow.Controls.Add(New Label With {.Text = Content, .AutoSize = True, .MaximumSize = New Size(380, 0)})
                If CustomControl IsNot Nothing Then flow.Controls.Add(CustomControl)
                Dim row As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.LeftToRight}
                For i As Integer = 0 To Buttons.Length - 1
                    Dim choice As VDialogResult = Buttons(i).Result
                    Dim btn As New Button With {.Text = choice.ToString()}
                    AddHandler btn.Click, Sub()
                                              result = choice
                                              frm.Close()
                                          End Sub
                    row.Controls.Add(btn)
                    If i = CInt(DefaultButton) Then frm.AcceptButton = btn
                Next
                flow.Controls.Add(row)
                frm.Controls.Add(flow)
                frm.Height = 200 + If(CustomControl Is Nothing, 0, CustomControl.Height)
                If Sound = VDialogSound.Error Then System.Media.SystemSounds.Hand.Play()
                frm.ShowDialog(Owner)
            End Using
            Return result
        End Function

        Private Shared Function IconFor(ByVal kind As VDialogIcon) As Icon
            Select Case kind
                Case VDialogIcon.Error : Return SystemIcons.Error
                Case VDialogIcon.Shield : Return SystemIcons.Shield
            End Select
            Return Nothing
        End Function
    End Class

End Namespace
