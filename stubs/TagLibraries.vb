' Stands in for two outside libraries that are not available here: MP3InfoLibrary (MPEG audio
' facts of an MP3 file) and VirtualSoftware.MetadataCollector (tags and properties of WMA and WMV
' files). Both hand the reading on to TagLibSharp.
Imports System.Collections.Specialized
Imports System.IO

Namespace Global.MP3InfoLibrary

    ' The numbers are those of the MPEG audio frame header.
    Public Enum ChannelMode
        Stereo = 0
        JointStereo = 1
        DualChannel = 2
        SingleChannel = 3
    End Enum

    Public Enum LayerType
        LayerI = 1
        LayerII = 2
        LayerIII = 3
    End Enum

    Public Enum MpegType
        Type1 = 0
        Type2 = 1
        Type2_5 = 2
    End Enum

    Public Enum ProtectionType
        NotProtected = 0
        ProtectedByCrc = 1
    End Enum

    ''' <summary>
    ''' The facts of the first MPEG audio frame of the file (with the Xing or VBRI header that may
    ''' follow it) and of the file itself. Bitrate is in bits per second, Duration in seconds.
    ''' </summary>
    Public Class MP3FileInfoReader
        Implements IDisposable

        Private _File As TagLib.File

        Public ReadOnly Property Bitrate As Long
        Public ReadOnly Property ChannelMode As ChannelMode
        Public ReadOnly Property Copyright As Boolean
        Public ReadOnly Property Duration As Long
        Public ReadOnly Property DurationString As String
        Public ReadOnly Property IsVBR As Boolean
        Public ReadOnly Property Layer As LayerType
        Public ReadOnly Property MpegType As MpegType
        Public ReadOnly Property Protection As ProtectionType
        Public ReadOnly Property SamplingFrequency As Integer
        Public ReadOnly Property FileFullName As String
        Public ReadOnly Property FileCreationTime As DateTime
        Public ReadOnly Property FileLastAccessTime As DateTime
        Public ReadOnly Property FileLastWriteTime As DateTime
        Public ReadOnly Property FileIsReadOnly As Boolean
        Public ReadOnly Property FileLength As Long

        Public Sub New(ByVal fileName As String)
            _File = TagLib.File.Create(fileName)
            For Each codec As TagLib.ICodec In _File.Properties.Codecs
                If TypeOf codec Is TagLib.Mpeg.AudioHeader Then
                    Dim header As TagLib.Mpeg.AudioHeader = CType(codec, TagLib.Mpeg.AudioHeader)
                    Bitrate = header.AudioBitrate * 1000L
                    ChannelMode = CType(header.ChannelMode, ChannelMode)
                    Copyright = header.IsCopyrighted
                    IsVBR = header.XingHeader.Present Or header.VBRIHeader.Present
                    Layer = CType(header.AudioLayer, LayerType)
                    MpegType = CType(header.Version, MpegType)
                    Protection = If(header.IsProtected, ProtectionType.ProtectedByCrc, ProtectionType.NotProtected)
                    SamplingFrequency = header.AudioSampleRate
                End If
            Next
            Duration = CLng(_File.Properties.Duration.TotalSeconds)
            ' Minutes and seconds as the program writes durations ("03:35"), with hours before
            ' them when there are any.
            DurationString = TimeSpan.FromSeconds(Duration).ToString(If(Duration >= 3600, "h\:mm\:ss", "mm\:ss"))
            Dim info As New FileInfo(fileName)
            FileFullName = info.FullName
            FileCreationTime = info.CreationTime
            FileLastAccessTime = info.LastAccessTime
            FileLastWriteTime = info.LastWriteTime
            FileIsReadOnly = info.IsReadOnly
            FileLength = info.Length
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _File.Dispose()
        End Sub
    End Class

End Namespace

Namespace Global.VirtualSoftware

    ''' <summary>
    ''' ReturnMetadata reads an ASF file (WMA or WMV) and returns "" when it could, otherwise the
    ''' error text. Text values come from the content description (Title, Author, Copyright,
    ''' Description, Rating) and from the WM/ attributes; Bitrate (bits per second) and FileSize come
    ''' from the file properties object, Duration is in 100-nanosecond units.
    ''' </summary>
    Public Class MetadataCollector

        Private _Tag As TagLib.Asf.Tag

        Public Property Attributes As New StringCollection()
        Public Property DataTypes As New StringCollection()
        Public Property Values As New StringCollection()

        Public Property AlbumArtist As String
        Public Property AlbumTitle As String
        Public Property Author As String
        Public Property BeatsPerMinute As String
        Public Property Category As String
        Public Property Composer As String
        Public Property Conductor As String
        Public Property Copyright As String
        Public Property Description As String
        Public Property Director As String
        Public Property Genre As String
        Public Property OriginalAlbumTitle As String
        Public Property OriginalArtist As String
        Public Property OriginalFileName As String
        Public Property OriginalLyricist As String
        Public Property OriginalReleaseYear As String
        Public Property Producer As String
        Public Property Publisher As String
        Public Property Rating As String
        Public Property Title As String
        Public Property TrackNumber As String
        Public Property Writer As String
        Public Property Year As String

        Public Property Bitrate As Long
        Public Property Duration As Long
        Public Property FileSize As Long
        Public Property IsVBR As Boolean
        Public Property Picture As Image

        Public Property FileFullName As String
        Public Property FileCreationTime As DateTime
        Public Property FileLastAccessTime As DateTime
        Public Property FileLastWriteTime As DateTime
        Public Property FileIsReadOnly As Boolean
        Public Property FileLength As Long

        Public Function ReturnMetadata(ByVal fileName As String) As String
            Try
                Using asf As New TagLib.Asf.File(fileName)
                    _Tag = asf.Tag
                    Duration = asf.Properties.Duration.Ticks
                    ' TagLibSharp keeps no file properties object, so the header is read again.
                    asf.Mode = TagLib.File.AccessMode.Read
                    For Each obj As TagLib.Asf.Object In New TagLib.Asf.HeaderObject(asf, 0).Children
                        If TypeOf obj Is TagLib.Asf.FilePropertiesObject Then
                            Bitrate = CType(obj, TagLib.Asf.FilePropertiesObject).MaximumBitrate
                            FileSize = CLng(CType(obj, TagLib.Asf.FilePropertiesObject).FileSize)
                        End If
                    Next
                End Using
            Catch ex As Exception
                Return ex.Message
            End Try

            For Each descriptor As TagLib.Asf.ContentDescriptor In _Tag
                Attributes.Add(descriptor.Name)
                DataTypes.Add(descriptor.Type.ToString())
                Values.Add(descriptor.ToString())
                If descriptor.Name = "IsVBR" Then IsVBR = descriptor.ToBool()
            Next
            Title = _Tag.ContentDescriptionObject.Title
            Author = _Tag.ContentDescriptionObject.Author
            Copyright = _Tag.ContentDescriptionObject.Copyright
            Description = _Tag.ContentDescriptionObject.Description
            Rating = _Tag.ContentDescriptionObject.Rating
            AlbumArtist = AttributeText("WM/AlbumArtist")
            AlbumTitle = AttributeText("WM/AlbumTitle")
            BeatsPerMinute = AttributeText("WM/BeatsPerMinute")
            Category = AttributeText("WM/Category")
            Composer = AttributeText("WM/Composer")
            Conductor = AttributeText("WM/Conductor")
            Director = AttributeText("WM/Director")
            Genre = AttributeText("WM/Genre")
            OriginalAlbumTitle = AttributeText("WM/OriginalAlbumTitle")
            OriginalArtist = AttributeText("WM/OriginalArtist")
            OriginalFileName = AttributeText("WM/OriginalFilename")
            OriginalLyricist = AttributeText("WM/OriginalLyricist")
            OriginalReleaseYear = AttributeText("WM/OriginalReleaseYear")
            Producer = AttributeText("WM/Producer")
            Publisher = AttributeText("WM/Publisher")
            TrackNumber = AttributeText("WM/TrackNumber")
            Writer = AttributeText("WM/Writer")
            Year = AttributeText("WM/Year")
            If _Tag.Pictures.Length > 0 Then Picture = Image.FromStream(New MemoryStream(_Tag.Pictures(0).Data.Data))

            Dim info As New FileInfo(fileName)
            FileFullName = info.FullName
            FileCreationTime = info.CreationTime
            FileLastAccessTime = info.LastAccessTime
            FileLastWriteTime = info.LastWriteTime
            FileIsReadOnly = info.IsReadOnly
            FileLength = info.Length
            Return ""
        End Function

        ' The first value stored under this attribute name, whatever its data type, or "".
        Private Function AttributeText(ByVal name As String) As String
            For Each descriptor As TagLib.Asf.ContentDescriptor In _Tag.GetDescriptors(name)
                Return descriptor.ToString()
            Next
            Return ""
        End Function
    End Class

End Namespace
