''' <summary>
''' The wait window shown while playlist files are searched for and deleted; Remove_Playlists
''' writes the folder being searched into lblSplashWaitProgress.
''' </summary>
Public NotInheritable Class SplashScreenWait

End Class
