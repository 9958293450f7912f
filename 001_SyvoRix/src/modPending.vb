' Compile-only declarations for members whose issue has not landed yet. Each later issue takes
' its members out of this file and writes them for real where they belong.
Module modPending

    'Issue 8: tag display
    Public Sub ResizeListViewColumns(ByVal lv As ListView, ByVal style As ColumnHeaderAutoResizeStyle)
    End Sub
    Public Sub InitializeComponent()
    End Sub

End Module
