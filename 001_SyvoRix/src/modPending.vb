' Compile-only declarations for members whose issue has not landed yet. Each later issue takes
' its members out of this file and writes them for real where they belong.
Module modPending

    'Issue 4: records
    Public Sub DB_Wishlist_Open_All(ByVal strUserSelect As String, ByVal strUserList As String)
    End Sub
    Public Sub DetermineOpenDatabase()
    End Sub
    Public Sub DeleteRecord()
    End Sub

    'Issue 5: resource lists, batch editing and duplicates
    Public Sub AddNewGenreAudio()
    End Sub
    Public Sub AddNewGenreVideo()
    End Sub
    Public Sub AddNewDistributor()
    End Sub
    Public Sub AddNewLabel()
    End Sub
    Public Sub AddNewException()
    End Sub
    Public Sub AddNewEra()
    End Sub
    Public Sub AddNewWishlist()
    End Sub
    Public Sub AddNewMediaType()
    End Sub
    Public Sub Delete_Duplicates()
    End Sub
    Public Sub Open_Batch_Editor()
    End Sub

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

    'Issue 7: export
    Public Sub Export_Word(ByVal strExpLocation As String, ByVal blnExpPrint As Boolean, ByVal strOpenDB As String)
    End Sub
    Public Sub MainPrintStart()
    End Sub

    'Issue 12: licence
    Public Function Main_Lic_Enc_Dec(ByVal strData As String) As String
        Return "ERROR"
    End Function
    Public Sub btnContactSend_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

End Module

'Issue 4
Public Class frmCassetteManager
    Inherits Form
    Friend btnCassManAddNew, btnCassManUpdate, btnCassManAuCuCopyFile, btnCassManViCuCopyFile As Button
    Friend lblCuAuCassID, lblCuViCassID As Label
End Class
Public Class frmTagEditor
    Inherits Form
End Class

'Issue 10
Public Class frmCustomDB
    Inherits Form
    Friend cbCDBSelect As ComboBox
    Friend dgvCDBCreate As DataGridView
    Friend btnCDBCreate, btnCDBAddCol, btnCDBColDataDelete, btnCDBIconRemove As Button
    Friend txtCDBName, txtCDBColName As TextBox
    Friend checkCDBColDataEdit, checkCDBIconUseForAll As CheckBox
    Friend pbCDBIcon As PictureBox
    Friend CustDBNewTSMI, tsmiCDBNew As ToolStripMenuItem
End Class
