' Sends artist, album and title to each top-level window of class MsnMsgrUIManager when the WLMi
' setting is on. SetMusicInfo builds one delimited string, pins it and a COPYDATASTRUCT through
' VarPtr, and sends WM_COPYDATA to each window.
Imports VB = Microsoft.VisualBasic
Imports System.Security.Permissions
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "non-IDE Event Code"

    ''' <summary>
    ''' Pins o and gives its address. It stays pinned until the caller frees h.
    ''' </summary>
    Public Function VarPtr(ByVal o As Object, ByRef h As System.Runtime.InteropServices.GCHandle) As Integer

        h = System.Runtime.InteropServices.GCHandle.Alloc(o, System.Runtime.InteropServices.GCHandleType.Pinned)
        VarPtr = h.AddrOfPinnedObject.ToInt32()

    End Function

    Public Sub SetMusicInfo(ByRef r_sArtist As String, ByRef r_sAlbum As String, ByRef r_sTitle As String, _
            Optional ByRef r_sWMContentID As String = Nothing, _
            Optional ByRef r_sFormat As String = "{1} - {0}", _
            Optional ByRef r_bShow As Boolean = True)

        Dim lHwnd As Integer

        If My.Settings.WLMi = True Then

            Const dwData As Integer = &H547

            Dim sBuffer As String
            Dim udtCDS As COPYDATASTRUCT
            Dim hBuffer, hCDS As GCHandle

            ' CInt(True) is -1 in VB, so Math.Abs turns r_bShow into 1 or 0.
            sBuffer = "\0Music\0" & Math.Abs(CInt(r_bShow)) & "\0" & r_sFormat & "\0" & r_sArtist & "\0" & r_sAlbum & "\0" & r_sTitle & "\0 DaltaNo Open Player" & r_sWMContentID & "\0" & vbNullChar

            udtCDS.dwData = dwData
            udtCDS.lpData = VarPtr(sBuffer, hBuffer)
            ' cbData counts bytes at two per character, so 30 characters give 60.
            udtCDS.cbData = Len(sBuffer) * 2

            Do
                ' Passing the previous handle resumes the search after it; zero ends the loop.
                lHwnd = FindWindowEx(0, lHwnd, "MsnMsgrUIManager", vbNullString)
                ' Each VarPtr call pins a new handle, so hCDS is freed after every send.
                If lHwnd > 0 Then SendMessage(lHwnd, WM_COPYDATA, 0, VarPtr(udtCDS, hCDS)) : hCDS.Free()
            Loop Until lHwnd = 0
            ' The buffer stays pinned until every window has received it.
            hBuffer.Free()

        End If

    End Sub
#End Region

End Class
