''' <summary>
''' The wave output's volume through winmm.dll, 0 to 65535, set alike on both channels.
''' </summary>
Public Module AudioMixerHelper
    Private Declare Function waveOutGetVolume Lib "winmm.dll" (ByVal hwo As IntPtr, ByRef dwVolume As Integer) As Integer
    Private Declare Function waveOutSetVolume Lib "winmm.dll" (ByVal hwo As IntPtr, ByVal dwVolume As Integer) As Integer

    Public Function GetVolume() As Integer
        Dim volume As Integer
        waveOutGetVolume(IntPtr.Zero, volume)
        ' The low word is the left channel.
        Return volume And &HFFFF
    End Function

    Public Sub SetVolume(ByVal volume As Integer)
        waveOutSetVolume(IntPtr.Zero, (volume << 16) Or volume)
    End Sub
End Module
