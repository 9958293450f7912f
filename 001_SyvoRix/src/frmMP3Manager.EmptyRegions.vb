Partial Public Class frmMP3Manager
    Inherits System.Windows.Forms.Form

#Region "Toolstrip Download Tasks"

#End Region

#Region "Tags Tab Declarations"

#End Region

End Class
