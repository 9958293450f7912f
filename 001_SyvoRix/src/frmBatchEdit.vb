' Declares part of a Windows Forms window, with its menu, toolbar and status-strip controls and
' two color fields, and cleans up its component container when the form is disposed.
Imports System.ComponentModel
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BatchAboutTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusSearch As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbBatchSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BatchWordTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchExcelTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchTextTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusEventWait As System.Windows.Forms.ToolStripStatusLabel

    Dim colBatchColorEnter As Color = Color.SteelBlue
    Dim colBatchColorLeave As Color = Color.Gainsboro

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, so they should be used only after
    ''' InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not when the finalizer
            ' calls with disposing False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose itself even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
