Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

    Private Shared Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        Dim iID As Integer = 0

        ' Create a new OleDBCommand
        ' that will get the last identity value
        Dim cmd As New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        ' If this is an insert, then get the last identity value
        If args.StatementType = StatementType.Insert Then
            ' @@IDENTITY is per connection, so this returns the new record's number only on the
            ' connection that performed the insert.
            iID = CInt(cmd.ExecuteScalar())
            ' Stores the number back so the in-memory row matches the database.
            args.Row("ID") = iID
        End If

    End Sub
End Class
