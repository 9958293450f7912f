''' <summary>
''' Names the kinds of picture an embedded image can be, each with a fixed Byte code running without
''' gaps from 0 through 20, so any Byte code above 20 has no named member.
''' </summary>
Public Enum PictureType As Byte
    OtherPhoto = 0
    FileIcon = 1
    OtherFileIcon = 2
    CoverFrontPhoto = 3
    CoverBackPhoto = 4
    LeafletPage = 5
    MediaPhoto = 6
    LeadArtistPhoto = 7
    ArtistPerformerPhoto = 8
    ConductorPhoto = 9
    BandOrchestraPhoto = 10
    ComposerPhoto = 11
    LyricistPhoto = 12
    RecordingLocation = 13
    PhotoDuringRecording = 14
    PhotoDuringPerformance = 15
    MovieVideoScreenCapture = 16
    ABrightColoredFish = 17
    Illustration = 18
    BandArtistLogotype = 19
    PublisherStudioLogotype = 20
End Enum
