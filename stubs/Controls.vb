' Stand-ins for small outside WinForms control libraries that no registry serves:
' AC.ExtendedRenderer's KryptonTabControl, MB.Controls' ColorSlider, VistaControls and NotifierControl.
Namespace AC.ExtendedRenderer.Navigator
    Public Class KryptonTabControl
        Inherits TabControl
    End Class
End Namespace

Namespace MB.Controls
    ' A working slider: Value, Minimum, Maximum, ValueChanged and Scroll come from the TrackBar.
    Public Class ColorSlider
        Inherits TrackBar

        Public Sub New()
            TickStyle = TickStyle.None
            AutoSize = False
        End Sub
    End Class
End Namespace

Namespace VistaControls
    Public Class SearchTextBox
        Inherits TextBox
    End Class

    Public NotInheritable Class OsSupport
        Public Shared ReadOnly Property IsVistaOrBetter As Boolean
            Get
                Return Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major >= 6
            End Get
        End Property
    End Class
End Namespace

Namespace NotifierControl
    Public Class NotifierInfo
    End Class
End Namespace
