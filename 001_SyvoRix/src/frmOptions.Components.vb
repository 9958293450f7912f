Imports Microsoft.Office.Interop

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Components"
#End Region

End Class
