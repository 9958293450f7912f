' Compile-only declarations for members whose issue has not landed yet. Each later issue takes
' its members out of this file and writes them for real where they belong.
Module modPending

    'Issue 6: statistics
    Public Sub Stat_Specific_Collector(ByVal strFindWhat As String, ByVal strFindString As String, ByVal strColumn As String)
    End Sub
    Public Sub Stat_Specific_Movies(ByVal strFindString As String, ByVal strColumn As String)
    End Sub
    Public Sub Stat_Specific_List_Gen_Year(ByVal strFindString As String, ByVal strColumn As String)
    End Sub
    Public Sub WLILookup()
    End Sub
    Public Sub Stat_Specific_List(ByVal strFindString As String, ByVal strColumn As String)
    End Sub

    'Issue 8: tag display
    Public Sub ResizeListViewColumns(ByVal lv As ListView, ByVal style As ColumnHeaderAutoResizeStyle)
    End Sub
    Public Sub InitializeComponent()
    End Sub

End Module
