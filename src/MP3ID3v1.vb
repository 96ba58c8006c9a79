''' <summary>
''' Reads the ID3v1 tag: the last 128 bytes of an MP3 file, beginning with "TAG" and followed by
''' fixed-width text fields (the title at byte 3 and the artist at byte 33, 30 bytes each).
''' </summary>
Public Class MP3ID3v1
    Public Enum FrameTypes
        Title
        Artist
    End Enum

    Public Filename As String
    Private Tag() As Byte

    Public Sub New(ByVal fileName As String)
        Me.Filename = fileName
    End Sub

    Public ReadOnly Property TagExists() As Boolean
        Get
            Dim bytes() As Byte = ReadLast128()
            Return bytes IsNot Nothing AndAlso Text.Encoding.ASCII.GetString(bytes, 0, 3) = "TAG"
        End Get
    End Property

    Public Sub Refresh()
        Tag = ReadLast128()
    End Sub

    Public Function Value(ByVal frame As FrameTypes) As String
        Return Text.Encoding.GetEncoding(28591).GetString(Tag, 3 + 30 * frame, 30).TrimEnd(Chr(0), " "c)
    End Function

    ' Nothing for a missing file or one shorter than a tag.
    Private Function ReadLast128() As Byte()
        If Not IO.File.Exists(Filename) Then Return Nothing
        Using stream As New IO.FileStream(Filename, IO.FileMode.Open, IO.FileAccess.Read)
            If stream.Length < 128 Then Return Nothing
            Dim bytes(127) As Byte
            stream.Seek(-128, IO.SeekOrigin.End)
            stream.Read(bytes, 0, 128)
            Return bytes
        End Using
    End Function
End Class
