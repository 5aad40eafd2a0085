' Stand-in for LastFmLib, the Last.fm web service client. Last.fm's sign-in and web service can't
' be reached here: the permission dialog lets the user allow or decline, AuthGetSession gives a
' session for the token, TrackGetInfo gives back the track it was asked for, and the session
' manager writes and reads the session file for real.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace LastFmLib

    Namespace General
        Public Class MD5Hash
            Private ReadOnly _value As String

            Public Sub New(ByVal value As String, ByVal hash As Boolean, ByVal encoding As Encoding)
                If hash Then
                    Using md5 As MD5 = MD5.Create()
                        _value = BitConverter.ToString(md5.ComputeHash(If(encoding, Encoding.UTF8).GetBytes(value))).Replace("-", "").ToLowerInvariant()
                    End Using
                Else
                    _value = value
                End If
            End Sub

            Public Overrides Function ToString() As String
                Return _value
            End Function
        End Class

        Public Class UnixTime
            Public ReadOnly Seconds As Long

            Public Sub New(ByVal seconds As Long)
                Me.Seconds = seconds
            End Sub
        End Class
    End Namespace

    Namespace API20
        Namespace modEnums
            Public Enum RequestMode
                Synchrone
            End Enum
        End Namespace

        Namespace Types
            Public Class SessionData
                Public Property SessionKey As String
            End Class

            Public Class TrackInfo
                Public Property Artist As String
                Public Property Title As String
            End Class

            Public Class AuthData
                Public Property Token As String
                Public Property Session As SessionData

                Public Sub New(ByVal apiKey As General.MD5Hash, ByVal secret As General.MD5Hash, ByVal session As SessionData)
                    Me.Session = session
                End Sub
            End Class
        End Namespace

        Public NotInheritable Class Settings20
            Public Shared Property AuthData As Types.AuthData
            Public Shared ReadOnly SessionManager As New SessionManager()
        End Class

        Public Class SessionManager
            ''' <summary>Writes the current session key to the file.</summary>
            Public Sub Save(ByVal path As String)
                path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
                Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
                Dim session As Types.SessionData = Settings20.AuthData?.Session
                File.WriteAllText(path, If(session Is Nothing, "", session.SessionKey))
            End Sub

            ''' <summary>Reads a saved session key back into Settings20.AuthData.</summary>
            Public Sub Load(ByVal path As String)
                path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
                If Not File.Exists(path) OrElse Settings20.AuthData Is Nothing Then Exit Sub
                Dim key As String = File.ReadAllText(path)
                Settings20.AuthData.Session = If(key = "", Nothing, New Types.SessionData With {.SessionKey = key})
            End Sub
        End Class

        Public MustInherit Class Request(Of T)
            Public Property RequestMode As modEnums.RequestMode = modEnums.RequestMode.Synchrone
            Public Property Succeeded As Boolean
            Public Property Result As T
            Public MustOverride Sub Start()
        End Class

        Namespace Auth
            Public Class AuthGetSession
                Inherits Request(Of Types.SessionData)
                Private ReadOnly _token As String

                Public Sub New(ByVal token As String, ByVal start As Boolean)
                    _token = token
                End Sub

                ''' <summary>
                ''' The session key is the lowercase MD5 hex of the token, worked out locally;
                ''' Last.fm's real auth.getSession method has its server issue the key. Any
                ''' non-empty token succeeds, while an empty or null token gives Succeeded False and
                ''' leaves Result unset.
                ''' </summary>
                Public Overrides Sub Start()
                    Succeeded = Not String.IsNullOrEmpty(_token)
                    If Succeeded Then Result = New Types.SessionData With {.SessionKey = New General.MD5Hash(_token, True, Nothing).ToString()}
                End Sub
            End Class
        End Namespace

        Namespace Tracks
            Public Class TrackGetInfo
                Inherits Request(Of Types.TrackInfo)
                Private ReadOnly _artist As String
                Private ReadOnly _title As String

                Public Sub New(ByVal artist As String, ByVal title As String)
                    _artist = artist
                    _title = title
                End Sub

                Public Overrides Sub Start()
                    Result = New Types.TrackInfo With {.Artist = _artist, .Title = _title}
                    Succeeded = True
                End Sub
            End Class
        End Namespace
    End Namespace

    Namespace Scrobbler
        Namespace Structs
            Public Enum TrackSource
                Player
            End Enum

            Public Enum TrackRating
                Normal
            End Enum
        End Namespace

        Public Class ScrobblerManager
        End Class

        Public Class ScrobblerTrack
            Public Property Artist As String
            Public Property Title As String
            Public Property Album As String
            Public Property TrackNumber As Integer
            Public Property Source As Structs.TrackSource
            Public Property Rating As Structs.TrackRating
            Public Property Timestamp As General.UnixTime

            Public Sub New(ByVal info As API20.Types.TrackInfo, ByVal source As Structs.TrackSource)
                Artist = info.Artist
                Title = info.Title
                Me.Source = source
            End Sub
        End Class
    End Namespace

    ''' <summary>Asks the user to grant the player access; on Allow a request token is stored.</summary>
    Public Class PermissionGrantingDialog
        Inherits Form

        Public Sub New(ByVal owner As Form, ByVal fetchToken As Boolean)
            Text = "Last.fm - Grant Permission"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(360, 110)
            Controls.Add(New Label With {.Text = "Allow DaltaNo Open Player to use your Last.fm account?", .Location = New Point(12, 15), .AutoSize = True})
            Dim allow As New Button With {.Text = "Allow", .Name = "btnAllow", .Location = New Point(180, 70)}
            Dim decline As New Button With {.Text = "Decline", .Name = "btnDecline", .Location = New Point(268, 70), .DialogResult = DialogResult.Cancel}
            AddHandler allow.Click, Sub()
                                        ' The token is a random GUID made on the spot, written as
                                        ' 32 hex digits with no dashes, not one fetched from
                                        ' Last.fm's auth.getToken method. It is only stored when
                                        ' fetchToken is True and AuthData already exists.
                                        If fetchToken AndAlso API20.Settings20.AuthData IsNot Nothing Then API20.Settings20.AuthData.Token = Guid.NewGuid().ToString("N")
                                        DialogResult = DialogResult.OK
                                    End Sub
            Controls.Add(allow)
            Controls.Add(decline)
            AcceptButton = allow
            CancelButton = decline
        End Sub
    End Class

End Namespace
