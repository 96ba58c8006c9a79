''' <summary>
''' Mutes the wave output: muting keeps the volume it had and sets it to 0, unmuting gives it
''' back. Each change raises MuteChanged and VolumeChanged.
''' </summary>
Public Class Sound
    Public Event MuteChanged()
    Public Event VolumeChanged()
    Private Muted As Integer
    Private KeptVolume As Integer

    Public Function GetVolume() As Integer
        Return AudioMixerHelper.GetVolume
    End Function

    Public Function GetMuted() As Integer
        Return Muted
    End Function

    Public Sub SetMuted(ByVal mute As Integer)
        If mute = 1 Then
            KeptVolume = AudioMixerHelper.GetVolume
            AudioMixerHelper.SetVolume(0)
        Else
            AudioMixerHelper.SetVolume(KeptVolume)
        End If
        Muted = mute
        RaiseEvent MuteChanged()
        RaiseEvent VolumeChanged()
    End Sub
End Class
