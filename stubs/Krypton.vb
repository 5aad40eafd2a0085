' Stand-in for the ComponentFactory Krypton Toolkit (a rendering toolkit that no registry serves).
' Plain WinForms controls; the palette set as KryptonManager.GlobalPalette colours every
' KryptonForm, KryptonPanel and KryptonButton, so a theme change shows.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteBackStyle
        InputControlStandalone
    End Enum

    Public Enum ButtonStyle
        InputControl
        ListItem
    End Enum

    Public Enum InputControlStyle
        Standalone
    End Enum

    Public Enum PaletteMode
        [Global]
    End Enum

    Public Class KryptonPalette
        Inherits System.ComponentModel.Component

        Public ReadOnly Property BackColor As Color
        Public ReadOnly Property ButtonColor As Color
        Public ReadOnly Property TextColor As Color

        Public Sub New(ByVal back As Color, ByVal button As Color, ByVal text As Color)
            BackColor = back
            ButtonColor = button
            TextColor = text
        End Sub
    End Class

    Public Class KryptonManager
        Inherits System.ComponentModel.Component

        Public Shared ReadOnly Property PaletteSparkleBlue As New KryptonPalette(Color.FromArgb(191, 219, 255), Color.FromArgb(255, 214, 112), Color.Black)
        Public Shared ReadOnly Property PaletteOffice2007Blue As New KryptonPalette(Color.FromArgb(208, 227, 250), Color.FromArgb(173, 209, 255), Color.FromArgb(21, 66, 139))
        Public Shared ReadOnly Property PaletteOffice2007Black As New KryptonPalette(Color.FromArgb(83, 83, 83), Color.FromArgb(130, 130, 130), Color.White)
        Public Shared ReadOnly Property PaletteProfessionalSystem As New KryptonPalette(SystemColors.Control, SystemColors.ControlLight, SystemColors.ControlText)

        Private Shared _current As KryptonPalette = PaletteSparkleBlue
        Friend Shared Event PaletteChanged As EventHandler

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPalette As KryptonPalette
            Get
                Return _current
            End Get
            Set(ByVal value As KryptonPalette)
                _current = If(value, PaletteSparkleBlue)
                RaiseEvent PaletteChanged(Nothing, EventArgs.Empty)
            End Set
        End Property

        ' Keeps a control in the global palette's colours until it is disposed.
        Friend Shared Sub Follow(ByVal ctl As Control, ByVal apply As Action(Of KryptonPalette))
            Dim handler As EventHandler = Sub(s, e) apply(_current)
            AddHandler PaletteChanged, handler
            AddHandler ctl.Disposed, Sub(s, e) RemoveHandler PaletteChanged, handler
            apply(_current)
        End Sub
    End Class

    Public Class KryptonForm
        Inherits Form

        Public Sub New()
            KryptonManager.Follow(Me, Sub(p) BackColor = p.BackColor)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel

        Public Sub New()
            KryptonManager.Follow(Me, Sub(p) BackColor = p.BackColor)
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            KryptonManager.Follow(Me, Sub(p)
                                          BackColor = p.ButtonColor
                                          ForeColor = p.TextColor
                                      End Sub)
        End Sub

    End Class

    Public Class KryptonComboBox
        Inherits ComboBox

        ''' <summary>
        ''' These style properties are only stored in this stub: the combo box draws as a plain
        ''' WinForms ComboBox whatever they hold, so changing them has no visible effect.
        ''' </summary>
        Public Property DropBackStyle As PaletteBackStyle
        Public Property DropButtonStyle As ButtonStyle
        Public Property InputControlStyle As InputControlStyle
        Public Property ItemStyle As ButtonStyle
        Public Property PaletteMode As PaletteMode
    End Class

End Namespace
