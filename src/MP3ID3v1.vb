Imports System.IO
Imports System.Text

''' <summary>
''' Reads a file's ID3v1 tag: the last 128 bytes, "TAG" then the title, artist and album in 30
''' single-byte characters each. A file without the tag, or one that is gone, gives "" for all
''' three.
''' </summary>
Public Class MP3ID3v1

    Private Const TAG_SIZE As Integer = 128
    Private Const FIELD_SIZE As Integer = 30

    Private m_sTitle As String = ""
    Private m_sArtist As String = ""
    Private m_sAlbum As String = ""

    Public Sub New(ByVal sFileName As String)
        Dim baTag(TAG_SIZE - 1) As Byte

        If Not File.Exists(sFileName) Then Exit Sub
        Using oStream As FileStream = File.OpenRead(sFileName)
            If oStream.Length < TAG_SIZE Then Exit Sub
            oStream.Seek(-TAG_SIZE, SeekOrigin.End)
            oStream.Read(baTag, 0, TAG_SIZE)
        End Using

        If Encoding.ASCII.GetString(baTag, 0, 3) <> "TAG" Then Exit Sub

        m_sTitle = ReadField(baTag, 3)
        m_sArtist = ReadField(baTag, 3 + FIELD_SIZE)
        m_sAlbum = ReadField(baTag, 3 + 2 * FIELD_SIZE)
    End Sub

    Private Function ReadField(ByVal baTag() As Byte, ByVal iOffset As Integer) As String
        ' Latin-1, padded with NULs or spaces.
        Return Encoding.GetEncoding(28591).GetString(baTag, iOffset, FIELD_SIZE).Trim(Chr(0), " "c)
    End Function

    Public ReadOnly Property Title() As String
        Get
            Return m_sTitle
        End Get
    End Property

    Public ReadOnly Property Artist() As String
        Get
            Return m_sArtist
        End Get
    End Property

    Public ReadOnly Property Album() As String
        Get
            Return m_sAlbum
        End Get
    End Property

End Class
