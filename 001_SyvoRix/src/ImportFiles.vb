''' <summary>
''' Holds import settings as public fields. Strings and arrays start as Nothing, and numbers and
''' flags start as 0/False, until a caller sets them.
''' </summary>
Public Class ImportFiles

    'Note in only one class pub and private fields don't need properties
    'They do if class is ever interacting with external functions

    Public fiEra As String
    Public fiGenre As String
    Public fiYear As String
    Public fiUseArtist As String
    Public fiReplaceThis As String
    Public fiReplaceWith As String
    ''' <summary>
    ''' The array fields stay Nothing until assigned, so check them before looping.
    ''' </summary>
    Public fiFilePath() As String
    Public fiRemoveFirst As Integer
    Public fiDatabase As String
    Public fiRemoveString As String
    Public fiPathName As String

    Public fiRemChar() As String
    Public fiAudioExt() As String
    Public fiVideoExt() As String

    Public fiFileName As String
    Public fiFileExt As String
    Public fiVideoCategory As String
    Public fiVideoName As String
    Public fiVideoArtist As String
    Public fiAlbumArtist As String
    Public fiAlbumTitle As String
    Public fiBitRate As String

    Public fiCheckReplaceChar As Boolean
    Public fiCheckReplaceUnderscore As Boolean
    Public fiCheckRemFirst As Boolean
    Public fiCheckRemLead As Boolean
    Public fiCheckUseArtist As Boolean

    Public fiCheckRemString As Boolean
    Public fiCheckOverwrite As Boolean
    Public fiCheckRemSpecChar As Boolean

End Class 'ImportFiles
