Namespace LibVLC
    ''' <summary>
    ''' The player's engine: a media list player over libvlc. Before Initialize every member does
    ''' nothing. Times are in milliseconds.
    ''' </summary>
    Public Class LibVlc

        ''' <summary>
        ''' Each Declare binds to the native "libvlc" library by entry-point name; with no Ansi or
        ''' Unicode modifier, VB marshals String arguments such as the media location and path as
        ''' ANSI.
        ''' </summary>
        Private Declare Function libvlc_new Lib "libvlc" (ByVal argc As Integer, ByVal argv As IntPtr) As IntPtr
        Private Declare Function libvlc_media_player_new Lib "libvlc" (ByVal instance As IntPtr) As IntPtr
        Private Declare Function libvlc_media_list_new Lib "libvlc" (ByVal instance As IntPtr) As IntPtr
        Private Declare Function libvlc_media_list_player_new Lib "libvlc" (ByVal instance As IntPtr) As IntPtr
        Private Declare Sub libvlc_media_list_player_set_media_player Lib "libvlc" (ByVal mlp As IntPtr, ByVal mp As IntPtr)
        Private Declare Sub libvlc_media_list_player_set_media_list Lib "libvlc" (ByVal mlp As IntPtr, ByVal ml As IntPtr)
        Private Declare Function libvlc_media_new_location Lib "libvlc" (ByVal instance As IntPtr, ByVal mrl As String) As IntPtr
        Private Declare Function libvlc_media_new_path Lib "libvlc" (ByVal instance As IntPtr, ByVal path As String) As IntPtr
        Private Declare Sub libvlc_media_add_option Lib "libvlc" (ByVal md As IntPtr, ByVal options As String)
        Private Declare Sub libvlc_media_release Lib "libvlc" (ByVal md As IntPtr)
        Private Declare Sub libvlc_media_list_lock Lib "libvlc" (ByVal ml As IntPtr)
        Private Declare Sub libvlc_media_list_unlock Lib "libvlc" (ByVal ml As IntPtr)
        Private Declare Function libvlc_media_list_add_media Lib "libvlc" (ByVal ml As IntPtr, ByVal md As IntPtr) As Integer
        Private Declare Function libvlc_media_list_count Lib "libvlc" (ByVal ml As IntPtr) As Integer
        Private Declare Function libvlc_media_list_remove_index Lib "libvlc" (ByVal ml As IntPtr, ByVal index As Integer) As Integer
        Private Declare Sub libvlc_media_list_player_play Lib "libvlc" (ByVal mlp As IntPtr)
        Private Declare Sub libvlc_media_list_player_pause Lib "libvlc" (ByVal mlp As IntPtr)
        Private Declare Sub libvlc_media_list_player_stop Lib "libvlc" (ByVal mlp As IntPtr)
        Private Declare Function libvlc_media_list_player_next Lib "libvlc" (ByVal mlp As IntPtr) As Integer
        Private Declare Function libvlc_media_list_player_previous Lib "libvlc" (ByVal mlp As IntPtr) As Integer
        Private Declare Function libvlc_media_player_get_state Lib "libvlc" (ByVal mp As IntPtr) As Integer
        ''' <summary>
        ''' On non-Windows systems the video target is passed as a 32-bit X window id, not as a
        ''' handle.
        ''' </summary>
        Private Declare Sub libvlc_media_player_set_xwindow Lib "libvlc" (ByVal mp As IntPtr, ByVal drawable As UInteger)
        Private Declare Sub libvlc_media_player_set_hwnd Lib "libvlc" (ByVal mp As IntPtr, ByVal drawable As IntPtr)
        ''' <summary>
        ''' The native getters for time, length and position can return negative values when no
        ''' media is loaded; the properties below clamp them to 0.
        ''' </summary>
        Private Declare Function libvlc_media_player_get_time Lib "libvlc" (ByVal mp As IntPtr) As Long
        Private Declare Function libvlc_media_player_get_length Lib "libvlc" (ByVal mp As IntPtr) As Long
        Private Declare Function libvlc_media_player_get_position Lib "libvlc" (ByVal mp As IntPtr) As Single
        Private Declare Sub libvlc_media_player_set_position Lib "libvlc" (ByVal mp As IntPtr, ByVal pos As Single)
        Private Declare Function libvlc_media_player_get_rate Lib "libvlc" (ByVal mp As IntPtr) As Single
        Private Declare Function libvlc_media_player_set_rate Lib "libvlc" (ByVal mp As IntPtr, ByVal rate As Single) As Integer
        Private Declare Sub libvlc_toggle_fullscreen Lib "libvlc" (ByVal mp As IntPtr)
        Private Declare Function libvlc_audio_get_volume Lib "libvlc" (ByVal mp As IntPtr) As Integer
        Private Declare Function libvlc_audio_set_volume Lib "libvlc" (ByVal mp As IntPtr, ByVal volume As Integer) As Integer
        Private Declare Function libvlc_audio_get_mute Lib "libvlc" (ByVal mp As IntPtr) As Integer
        Private Declare Sub libvlc_audio_set_mute Lib "libvlc" (ByVal mp As IntPtr, ByVal mute As Integer)

        ' libvlc_state_t
        Private Const StateOpening As Integer = 1
        ''' <summary>
        ''' States 1 to 3 (opening, buffering, playing) count as playing in IsPlaying; state 4 is
        ''' paused. Play and Pause wait on these values.
        ''' </summary>
        Private Const StatePlaying As Integer = 3
        Private Const StatePaused As Integer = 4

        ''' <summary>
        ''' All four handles stay IntPtr.Zero until Initialize succeeds, and every public member
        ''' tests them first, so calls made before Initialize, or after it fails, are skipped.
        ''' </summary>
        Private instance, player, list, listPlayer As IntPtr
        Private output As Control
        ''' <summary>
        ''' Volume and mute live here rather than only in the engine, so ApplyAudio can push them
        ''' again after each Play, Next and Previous.
        ''' </summary>
        Private volumeLevel As Integer = 100
        Private isMuted As Boolean

        Public Sub Initialize()
            ' A second call returns at once, so the engine, player and list are created only once.
            If instance <> IntPtr.Zero Then Exit Sub
            instance = libvlc_new(0, IntPtr.Zero)
            ' If libvlc cannot start, player, list and listPlayer stay Zero and every later call
            ' is skipped.
            If instance = IntPtr.Zero Then Exit Sub
            player = libvlc_media_player_new(instance)
            list = libvlc_media_list_new(instance)
            listPlayer = libvlc_media_list_player_new(instance)
            ' The list player drives the single media player, so all tracks in the list render
            ' through the same output and audio settings.
            libvlc_media_list_player_set_media_player(listPlayer, player)
            libvlc_media_list_player_set_media_list(listPlayer, list)
            ' This covers a VideoOutput assigned before Initialize; the setter covers one assigned
            ' after, so either order binds the window.
            DrawVideo()
        End Sub

        ''' <summary>The control whose window the video is drawn in.</summary>
        Public Property VideoOutput() As Control
            Get
                Return output
            End Get
            Set(ByVal value As Control)
                output = value
                ' Rebinds at once, which is how the picture box is handed to the engine after
                ' Initialize.
                DrawVideo()
            End Set
        End Property

        Private Sub DrawVideo()
            ' This does nothing until both the player and a control exist, so it is called from
            ' both places that may supply the last one.
            If player = IntPtr.Zero OrElse output Is Nothing Then Exit Sub
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                libvlc_media_player_set_hwnd(player, output.Handle)
            Else
                ' CUInt throws OverflowException if the handle value does not fit in 32 bits.
                libvlc_media_player_set_xwindow(player, CUInt(output.Handle.ToInt64()))
            End If
        End Sub

        ''' <summary>
        ''' Adds a file path or a URL to the playlist. What follows " :" is given to the media as its
        ''' options, e.g. "udp://@:1234 :access-filter=timeshift".
        ''' </summary>
        Public Sub AddTarget(ByVal target As String)
            If list = IntPtr.Zero Then Exit Sub
            Dim parts() As String = target.Split(New String() {" :"}, StringSplitOptions.None)
            Dim media As IntPtr
            ' A target containing "://" is treated as a URL; anything else is a file path, made
            ' absolute against the current directory.
            If parts(0).Contains("://") Then
                media = libvlc_media_new_location(instance, parts(0))
            Else
                media = libvlc_media_new_path(instance, IO.Path.GetFullPath(parts(0)))
            End If
            ' If the media cannot be created, nothing is added to the list.
            If media = IntPtr.Zero Then Exit Sub
            For i As Integer = 1 To parts.Length - 1
                ' The leading ":" removed by Split is added back, so the loop passes
                ' ":access-filter=timeshift" in the example.
                libvlc_media_add_option(media, ":" & parts(i))
            Next
            ' The list is locked while it is changed, because the list player may read it at the
            ' same time.
            libvlc_media_list_lock(list)
            libvlc_media_list_add_media(list, media)
            libvlc_media_list_unlock(list)
            ' The list keeps its own reference to the media, so this one is released right after
            ' adding.
            libvlc_media_release(media)
        End Sub

        Public Sub PlaylistClear()
            If list = IntPtr.Zero Then Exit Sub
            ' Playback is stopped first, so the item being played is not removed while it is still
            ' in use.
            libvlc_media_list_player_stop(listPlayer)
            libvlc_media_list_lock(list)
            ' Removing from the end keeps the remaining indices valid. With 3 items, it removes 2,
            ' then 1, then 0. Counting upward would skip items as they shift down.
            For i As Integer = libvlc_media_list_count(list) - 1 To 0 Step -1
                libvlc_media_list_remove_index(list, i)
            Next
            libvlc_media_list_unlock(list)
        End Sub

        ''' <summary>Starts playback and waits, up to two seconds, until the engine takes it up.</summary>
        Public Sub Play()
            If listPlayer = IntPtr.Zero Then Exit Sub
            libvlc_media_list_player_play(listPlayer)
            ' Waits while the state is still 0 (idle) or paused. Any later state ends the wait,
            ' including stopped, ended or error. ApplyAudio then sets the stored volume and mute
            ' on the media that has started.
            WaitWhile(Function(s) s < StateOpening OrElse s = StatePaused)
            ApplyAudio()
        End Sub

        ''' <summary>Pauses, or resumes when paused.</summary>
        Public Sub Pause()
            If listPlayer = IntPtr.Zero Then Exit Sub
            ' The state is read before toggling, so the wait below knows which change to expect.
            Dim before As Integer = libvlc_media_player_get_state(player)
            libvlc_media_list_player_pause(listPlayer)
            ' Only a playing or paused start gets a wait. From any other state, the pause call
            ' returns at once.
            If before = StatePlaying Then WaitWhile(Function(s) s = StatePlaying)
            If before = StatePaused Then WaitWhile(Function(s) s = StatePaused)
        End Sub

        Public Sub [Stop]()
            If listPlayer <> IntPtr.Zero Then libvlc_media_list_player_stop(listPlayer)
        End Sub

        Private Sub WaitWhile(ByVal condition As Func(Of Integer, Boolean))
            ' The loop blocks the calling thread, polling every 10 ms for at most 2 seconds, about
            ' 200 checks, and then returns whether or not the state changed.
            Dim until As DateTime = DateTime.Now.AddSeconds(2)
            While condition(libvlc_media_player_get_state(player)) AndAlso DateTime.Now < until
                Threading.Thread.Sleep(10)
            End While
        End Sub

        ''' <summary>True from the moment a media opens until it pauses, stops, ends or fails.</summary>
        Public ReadOnly Property IsPlaying() As Boolean
            Get
                If player = IntPtr.Zero Then Return False
                Dim state As Integer = libvlc_media_player_get_state(player)
                ' This is true for opening, buffering and playing (1 to 3), and false for idle,
                ' paused, stopped, ended and error.
                Return state >= StateOpening AndAlso state <= StatePlaying
            End Get
        End Property

        Public Sub PlaylistNext()
            ' On a single-line If, the statement after ":" is also conditional, so ApplyAudio runs
            ' only when the list player exists.
            If listPlayer <> IntPtr.Zero Then libvlc_media_list_player_next(listPlayer) : ApplyAudio()
        End Sub

        Public Sub PlaylistPrevious()
            If listPlayer <> IntPtr.Zero Then libvlc_media_list_player_previous(listPlayer) : ApplyAudio()
        End Sub

        Public ReadOnly Property Rate() As Single
            Get
                ' Reports normal speed (1) before Initialize, so SpeedFaster and SpeedSlower
                ' compute from 1.
                If player = IntPtr.Zero Then Return 1
                Return libvlc_media_player_get_rate(player)
            End Get
        End Property

        Public Sub SpeedFaster()
            ' The rate doubles with a cap of 4: 1 gives 2, then 4, then stays at 4.
            If player <> IntPtr.Zero Then libvlc_media_player_set_rate(player, Math.Min(Rate * 2, 4))
        End Sub

        Public Sub SpeedSlower()
            ' The rate halves with a floor of 0.25: 1 gives 0.5, then 0.25, then stays at 0.25.
            If player <> IntPtr.Zero Then libvlc_media_player_set_rate(player, Math.Max(Rate / 2, 0.25))
        End Sub

        ''' <summary>0 to 100; kept across tracks.</summary>
        Public Property Volume() As Integer
            Get
                Return volumeLevel
            End Get
            Set(ByVal value As Integer)
                ' Out-of-range values are clamped, so 150 is stored as 100 and -5 as 0. The value
                ' is stored even before Initialize and applied later.
                volumeLevel = Math.Max(0, Math.Min(100, value))
                ApplyAudio()
            End Set
        End Property

        Public Sub VolumeMute()
            ' The toggle is recorded even with no engine, so the next Play applies the muted
            ' state.
            isMuted = Not isMuted
            ApplyAudio()
        End Sub

        Private Sub ApplyAudio()
            If player = IntPtr.Zero Then Exit Sub
            ' Volume and mute are both set on every call, so the engine always matches the two
            ' stored fields.
            libvlc_audio_set_volume(player, volumeLevel)
            libvlc_audio_set_mute(player, If(isMuted, 1, 0))
        End Sub

        ''' <summary>Time played.</summary>
        Public ReadOnly Property TimeGet() As Long
            Get
                If player = IntPtr.Zero Then Return 0
                ' Milliseconds played, clamped to 0 when the engine reports no time.
                Return Math.Max(0, libvlc_media_player_get_time(player))
            End Get
        End Property

        Public ReadOnly Property Length() As Long
            Get
                If player = IntPtr.Zero Then Return 0
                ' The length of the current media in milliseconds, or 0 when it is unknown.
                Return Math.Max(0, libvlc_media_player_get_length(player))
            End Get
        End Property

        ''' <summary>0 to 1 through the media; setting it seeks.</summary>
        Public Property Position() As Single
            Get
                If player = IntPtr.Zero Then Return 0
                ' Clamped to 0 when no media is loaded.
                Return Math.Max(0, libvlc_media_player_get_position(player))
            End Get
            Set(ByVal value As Single)
                ' The value is passed through unchecked; callers keep it between 0 and 1.
                If player <> IntPtr.Zero Then libvlc_media_player_set_position(player, value)
            End Set
        End Property

        Public Sub ToggleFullscreen()
            If player <> IntPtr.Zero Then libvlc_toggle_fullscreen(player)
        End Sub

    End Class
End Namespace
