''' <summary>
''' A piano: the twelve keys of the middle octave and twelve minor chords, each playing its
''' Grand_Piano resource. In a resource name "_" after the note stands for a sharp.
''' </summary>
Public Class frmKeyboard

    Private ReadOnly Notes() As String = {"C", "C#", "D", "D#", "E", "F", "F#", "G", "G#", "A", "A#", "B"}

    Private Sub frmKeyboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each note As String In Notes
            AddKey(flpKeys, note, "Grand_Piano___Fazioli___major_" & note.Replace("#", "_") & "_middle")
            AddKey(flpChords, note & "m", "Grand_Piano___Fazioli___minor_chords___" & note.Replace("#", "_") & "m_higher")
        Next
    End Sub

    Private Sub AddKey(ByVal panel As FlowLayoutPanel, ByVal caption As String, ByVal resource As String)
        Dim key As New Button With {.Text = caption, .Name = resource, .Size = New Size(40, 50)}
        If caption.Contains("#") Then key.BackColor = Color.Black : key.ForeColor = Color.White
        AddHandler key.Click, Sub() My.Computer.Audio.Play(My.Resources.ResourceManager.GetStream(resource), AudioPlayMode.Background)
        panel.Controls.Add(key)
    End Sub
End Class
