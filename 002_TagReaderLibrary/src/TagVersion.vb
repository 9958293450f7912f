''' <summary>
''' Reports which ID3 tag version was found, or that the file was missing or failed.
''' </summary>
Public Enum TagVersion As Integer
    None = 0

    ID3V1X = 1
    ID3V22 = 2
    ID3V23 = 3
    ID3V24 = 4
    ID3V2X = 5
    FileNotFound = 6
    FileError = 7

End Enum
