Imports System.Linq

''' <summary>
''' Reads the ID3 tag of an MP3 file through TagLibSharp. ReturnMetadata fills the properties and
''' returns "" when a tag was read, otherwise the error text. Text values are the frames' own text,
''' so Genre keeps a numbered genre such as "(17)" for the caller to look up.
''' </summary>
Public Class Id3TagReader
    Implements IDisposable

    Private _File As TagLib.File

    Public Property Id3Version As TagVersion
    Public Property TrackName As String
    Public Property TrackArtist As String
    Public Property AlbumTitle As String
    Public Property AlbumArtist As String
    Public Property Genre As String
    Public Property Publisher As String
    Public Property Year As String
    Public Property Subtitle As String
    Public Property OriginalAlbumTitle As String
    Public Property PartOfSet As String
    Public Property Conductor As String
    Public Property Lyricist As String
    Public Property OriginalArtist As String
    Public Property Mood As String
    Public Property Key As String
    Public Property TrackNumber As String
    Public Property CompactDiscId As String
    Public Property Composer As String
    Public Property BeatsPerMinute As String
    Public Property Comment As String
    Public Property Copyright As String
    Public Property AttachedPicture As Image

    Public Function ReturnMetadata(ByVal fileName As String) As String
        Try
            ' Only the tags are parsed, so a file with damaged audio frames still gives its tag.
            _File = TagLib.File.Create(fileName, TagLib.ReadStyle.None)
        Catch ex As System.IO.FileNotFoundException
            Id3Version = TagVersion.FileNotFound
            Return ex.Message
        Catch ex As Exception
            Id3Version = TagVersion.FileError
            Return ex.Message
        End Try

        ' TagLibSharp gives every MP3 both tags, copied from the one on disk, so only the tags the
        ' file really holds are read.
        Dim v2 As TagLib.Id3v2.Tag = _File.GetTag(TagLib.TagTypes.Id3v2)
        Dim v1 As TagLib.Id3v1.Tag = _File.GetTag(TagLib.TagTypes.Id3v1)
        If _File.TagTypesOnDisk.HasFlag(TagLib.TagTypes.Id3v2) Then
            ' TagVersion numbers ID3v2.2 to 2.4 by their minor version.
            Id3Version = CType(v2.Version, TagVersion)
            TrackName = FrameText(v2, "TIT2")
            TrackArtist = FrameText(v2, "TPE1")
            AlbumTitle = FrameText(v2, "TALB")
            AlbumArtist = FrameText(v2, "TPE2")
            Genre = FrameText(v2, "TCON")
            Publisher = FrameText(v2, "TPUB")
            ' TagLibSharp reads ID3v2.3's TYER into the ID3v2.4 date frame TDRC; its Year is the year
            ' of either.
            If v2.Year > 0 Then Year = v2.Year.ToString()
            Subtitle = FrameText(v2, "TIT3")
            OriginalAlbumTitle = FrameText(v2, "TOAL")
            PartOfSet = FrameText(v2, "TPOS")
            Conductor = FrameText(v2, "TPE3")
            Lyricist = FrameText(v2, "TEXT")
            OriginalArtist = FrameText(v2, "TOPE")
            Mood = FrameText(v2, "TMOO")
            Key = FrameText(v2, "TKEY")
            TrackNumber = FrameText(v2, "TRCK")
            ' MCDI holds the binary table of contents of the CD, shown as hex bytes.
            For Each frame As TagLib.Id3v2.MusicCdIdentifierFrame In v2.GetFrames(Of TagLib.Id3v2.MusicCdIdentifierFrame)()
                CompactDiscId = BitConverter.ToString(frame.Data.Data)
            Next
            Composer = FrameText(v2, "TCOM")
            BeatsPerMinute = FrameText(v2, "TBPM")
            Comment = v2.Comment
            Copyright = FrameText(v2, "TCOP")
            ' The front cover is shown when there is one, otherwise the first picture.
            Dim picture As TagLib.IPicture = v2.Pictures.FirstOrDefault(Function(p) CInt(p.Type) = PictureType.CoverFrontPhoto)
            If picture Is Nothing Then picture = v2.Pictures.FirstOrDefault()
            If picture IsNot Nothing Then AttachedPicture = Image.FromStream(New System.IO.MemoryStream(picture.Data.Data))
        ElseIf _File.TagTypesOnDisk.HasFlag(TagLib.TagTypes.Id3v1) Then
            Id3Version = TagVersion.ID3V1X
            TrackName = v1.Title
            TrackArtist = v1.FirstPerformer
            AlbumTitle = v1.Album
            Genre = v1.FirstGenre
            If v1.Year > 0 Then Year = v1.Year.ToString()
            If v1.Track > 0 Then TrackNumber = v1.Track.ToString()
            Comment = v1.Comment
        Else
            Id3Version = TagVersion.None
            Return "No ID3 tag found."
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The text of the first frame with this ID as the tag stores it. TagLibSharp's parsed text
    ''' splits values, turning "AC/DC" into two artists and "(17)" into "17", so the frame is
    ''' rendered again in the tag's version and its text is read after the header and encoding byte.
    ''' </summary>
    Private Function FrameText(ByVal tag As TagLib.Id3v2.Tag, ByVal id As String) As String
        For Each frame As TagLib.Id3v2.Frame In tag.GetFrames(id)
            Dim data As TagLib.ByteVector = frame.Render(tag.Version)
            Dim start As Integer = CInt(TagLib.Id3v2.FrameHeader.Size(tag.Version))
            Return data.ToString(CType(data(start), TagLib.StringType), start + 1, data.Count - start - 1).TrimEnd(ChrW(0))
        Next
        Return ""
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _File IsNot Nothing Then _File.Dispose()
    End Sub
End Class
