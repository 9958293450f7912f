' Stands in for Microsoft Office 2010: Access, Word, Excel and Outlook as the program reaches them
' (CreateObject by ProgId and the Microsoft.Office.Interop types). Excel and Word, when shown or
' printed, write what the program put into them as plain text to a file in the user's Documents
' folder and print that file's path; shown, they also open a window with that text, which takes
' the focus as Office's own window does; printed, the file also goes to the printer (CUPS).
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop

    ''' <summary>
    ''' What the Office stand-ins share: the version they answer and the file that a shown or
    ''' printed workbook or document becomes.
    ''' </summary>
    Friend NotInheritable Class OfficeStandIn

        ''' <summary>
        ''' Office 2010, the version the program requires (dblMSOfficeVers); Office answers it as text.
        ''' </summary>
        Friend Const Version As String = "14.0"

        Friend Shared Function WriteOut(ByVal strApp As String, ByVal strText As String) As String
            Dim strName As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "SyvoRix " & strApp & " " & Now.ToString("yyyyMMdd-HHmmss-fff"))
            Dim strFile As String = strName & ".txt"
            ' A second file in the same millisecond gets a number rather than replacing the first.
            For intNr As Integer = 2 To Integer.MaxValue
                If Not IO.File.Exists(strFile) Then Exit For
                strFile = strName & " (" & intNr & ").txt"
            Next
            IO.File.WriteAllText(strFile, strText)
            Console.WriteLine(strFile)
            Return strFile
        End Function

        ''' <summary>
        ''' Writes the text out and shows it in a window of its own, as Office shows a workbook or
        ''' document. The program's wait dialog closes itself when the focus comes back to it.
        ''' </summary>
        Friend Shared Sub ShowOut(ByVal strApp As String, ByVal strText As String)
            WriteOut(strApp, strText)
            Dim frmOffice As New Form With {.Text = "Microsoft " & strApp, .Size = New Size(640, 360)}
            frmOffice.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Text = strText.Replace(vbTab, "    ")})
            frmOffice.Show()
        End Sub

    End Class

End Namespace

Namespace Global.Microsoft.Office.Interop.Access

    <ProgId("Access.Application")>
    Public Class Application
        Public ReadOnly Property Version As String = OfficeStandIn.Version
    End Class

End Namespace

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum

    ''' <summary>
    ''' Cells, Range and Worksheets reach the first sheet of the last workbook added, the active
    ''' sheet of a new workbook in Excel.
    ''' </summary>
    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Version As String = OfficeStandIn.Version
        Public ReadOnly Property Workbooks As New Workbooks
        Private blnVisible As Boolean

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Workbooks.Items(Workbooks.Items.Count - 1).Worksheets
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Worksheets.Items(0), Point.Empty)
            End Get
        End Property

        ''' <summary>
        ''' Only the Font of an addressed range is used, so the address is not read.
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Range
            Get
                Return New Range(Worksheets.Items(0), Point.Empty)
            End Get
        End Property

        ''' <summary>
        ''' Showing Excel writes every sheet's cells, row by row with the columns tab-separated, and
        ''' shows them in a window.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return blnVisible
            End Get
            Set(ByVal value As Boolean)
                blnVisible = value
                If value Then
                    OfficeStandIn.ShowOut("Excel", String.Concat(Workbooks.Items.SelectMany(Function(wb) wb.Worksheets.Items).Select(Function(ws) ws.ToText())))
                End If
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Items.Add(New Workbook)
            Return Items(Items.Count - 1)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet) From {New Worksheet("Sheet1")}

        Default Public ReadOnly Property Item(ByVal Index As String) As Object
            Get
                Return Items.Find(Function(ws) ws.Name = Index)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup
        ''' <summary>
        ''' Cell values by position: X is the column, Y the row, both from 1.
        ''' </summary>
        Friend ReadOnly Values As New Dictionary(Of Point, Object)

        Friend Sub New(ByVal strName As String)
            Name = strName
        End Sub

        Friend Function ToText() As String
            Dim sbText As New System.Text.StringBuilder
            If Values.Count = 0 Then Return ""
            For intRow As Integer = 1 To Values.Keys.Max(Function(pt) pt.Y)
                Dim lstRow As New List(Of String)
                For intCol As Integer = 1 To Values.Keys.Max(Function(pt) pt.X)
                    Dim objValue As Object = Nothing
                    Values.TryGetValue(New Point(intCol, intRow), objValue)
                    lstRow.Add(Convert.ToString(objValue))
                Next
                sbText.AppendLine(String.Join(vbTab, lstRow))
            Next
            Return sbText.ToString()
        End Function
    End Class

    ''' <summary>
    ''' A cell, or (at Point.Empty) the whole sheet, whose default member reaches a cell by row and
    ''' column from A1.
    ''' </summary>
    Public Class Range
        Private ReadOnly wsSheet As Worksheet
        Private ReadOnly ptCell As Point

        Friend Sub New(ByVal wsOwner As Worksheet, ByVal ptAt As Point)
            wsSheet = wsOwner
            ptCell = ptAt
        End Sub

        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(wsSheet, New Point(ColumnIndex, RowIndex))
            End Get
            Set(ByVal value As Object)
                wsSheet.Values(New Point(ColumnIndex, RowIndex)) = value
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim objValue As Object = Nothing
                wsSheet.Values.TryGetValue(ptCell, objValue)
                Return objValue
            End Get
            Set(ByVal value As Object)
                wsSheet.Values(ptCell) = value
            End Set
        End Property

        Public ReadOnly Property Font As New Font
    End Class

    ''' <summary>
    ''' Formatting is kept but does not show in plain text.
    ''' </summary>
    Public Class Font
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Size As Double
    End Class

    Public Class PageSetup
        Public Property Orientation As XlPageOrientation
        Public Property FitToPagesWide As Object
        Public Property FitToPagesTall As Object
        Public Property PrintGridlines As Boolean
    End Class

End Namespace

Namespace Global.Microsoft.Office.Interop.Word

    <ProgId("Word.Application")>
    Public Class Application
        Public ReadOnly Property Version As String = OfficeStandIn.Version
        Public ReadOnly Property Documents As New Documents
        Private blnVisible As Boolean

        ''' <summary>
        ''' Showing Word writes the text of every open document and shows it in a window.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return blnVisible
            End Get
            Set(ByVal value As Boolean)
                blnVisible = value
                If value Then
                    OfficeStandIn.ShowOut("Word", String.Concat(Documents.Items.Select(Function(doc) doc.ToText())))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nothing runs outside the program, so closing Word closes its documents.
        ''' </summary>
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
            Documents.Items.Clear()
        End Sub
    End Class

    Public Class Documents
        Friend ReadOnly Items As New List(Of Document)

        Public Function Add() As Document
            Items.Add(New Document)
            Return Items(Items.Count - 1)
        End Function
    End Class

    ''' <summary>
    ''' The document is its text and tables in the order they were added. A table always goes at
    ''' the end of the document, whatever range it is given.
    ''' </summary>
    Public Class Document
        Friend ReadOnly Blocks As New List(Of Object)
        Public ReadOnly Property Content As Range = New Range(Me)
        Public ReadOnly Property Tables As Tables = New Tables(Me)

        ''' <summary>
        ''' The whole document, as Content.
        ''' </summary>
        Public Function Range() As Range
            Return Content
        End Function

        ''' <summary>
        ''' Printing writes the document's text and prints it on the active printer, the default
        ''' one the program chose.
        ''' </summary>
        Public Sub PrintOut()
            SyvoRix.RunCups("lp", "-d " & New Drawing.Printing.PrinterSettings().PrinterName & " """ & OfficeStandIn.WriteOut("Word", ToText()) & """")
        End Sub

        ''' <summary>
        ''' Text as it was given; a table row by row with its cells tab-separated.
        ''' </summary>
        Friend Function ToText() As String
            Dim sbText As New System.Text.StringBuilder
            For Each objBlock As Object In Blocks
                If TypeOf objBlock Is Table Then
                    For Each rngRow As Range() In CType(objBlock, Table).Cells
                        sbText.AppendLine(String.Join(vbTab, rngRow.Select(Function(rng) rng.Text)))
                    Next
                Else
                    sbText.Append(objBlock)
                End If
            Next
            Return sbText.ToString()
        End Function
    End Class

    ''' <summary>
    ''' The document's whole text, or the text of one table cell.
    ''' </summary>
    Public Class Range
        Private ReadOnly docOwner As Document
        Private strText As String = ""

        ''' <summary>
        ''' docDocument is Nothing for a table cell.
        ''' </summary>
        Friend Sub New(ByVal docDocument As Document)
            docOwner = docDocument
        End Sub

        Public Property Text As String
            Get
                If docOwner Is Nothing Then Return strText
                Return docOwner.ToText()
            End Get
            Set(ByVal value As String)
                If docOwner Is Nothing Then
                    strText = value
                Else
                    docOwner.Blocks.Clear()
                    docOwner.Blocks.Add(value)
                End If
            End Set
        End Property

        Public Sub InsertAfter(ByVal Text As String)
            If docOwner Is Nothing Then
                strText &= Text
            Else
                docOwner.Blocks.Add(Text)
            End If
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly docOwner As Document

        Friend Sub New(ByVal docDocument As Document)
            docOwner = docDocument
        End Sub

        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Dim tblNew As New Table(NumRows, NumColumns)
            docOwner.Blocks.Add(tblNew)
            Return tblNew
        End Function
    End Class

    Public Class Table
        ''' <summary>
        ''' Each row's cell ranges.
        ''' </summary>
        Friend ReadOnly Cells As New List(Of Range())

        Friend Sub New(ByVal intRows As Integer, ByVal intColumns As Integer)
            For intRow As Integer = 1 To intRows
                Cells.Add(Enumerable.Range(1, intColumns).Select(Function(i) New Range(Nothing)).ToArray())
            Next
        End Sub

        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return New Cell(Cells(Row - 1)(Column - 1))
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As Range

        Friend Sub New(ByVal rngText As Range)
            Range = rngText
        End Sub
    End Class

End Namespace

Namespace Global.Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    <ProgId("Outlook.Application")>
    Public Class Application
        Private ReadOnly nsMAPI As New [NameSpace]

        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            Return nsMAPI
        End Function

        ''' <summary>
        ''' A mail item, the one kind the program creates.
        ''' </summary>
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New MailItem(nsMAPI)
        End Function
    End Class

    ''' <summary>
    ''' The session's user is the account running the program, at this machine.
    ''' </summary>
    Public Class [NameSpace]
        Public ReadOnly Property CurrentUser As New Recipient(Environment.UserName & "@" & Environment.MachineName)

        Public Sub Logon()
        End Sub
    End Class

    Public Class Recipient
        Public ReadOnly Property Address As String

        Friend Sub New(ByVal strAddress As String)
            Address = strAddress
        End Sub
    End Class

    Public Class MailItem
        Public ReadOnly Property UserProperties As UserProperties

        Friend Sub New(ByVal nsSession As [NameSpace])
            UserProperties = New UserProperties(nsSession)
        End Sub
    End Class

    Public Class UserProperties
        Public ReadOnly Property Session As [NameSpace]

        Friend Sub New(ByVal nsSession As [NameSpace])
            Session = nsSession
        End Sub
    End Class

End Namespace
