Option Strict Off
Option Explicit On

Partial Public Class MediaManagerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Cassette_Audio_CustomDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As Cassette_Audio_CustomRow
            Get
                Return CType(Me.Rows(index),Cassette_Audio_CustomRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCassette_Audio_CustomRow(ByVal row As Cassette_Audio_CustomRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCassette_Audio_CustomRow( _
                    ByVal Heading As String,  _
                    ByVal Title1 As String,  _
                    ByVal Artist1 As String,  _
                    ByVal Title2 As String,  _
                    ByVal Artist2 As String,  _
                    ByVal Title3 As String,  _
                    ByVal Artist3 As String,  _
                    ByVal Title4 As String,  _
                    ByVal Artist4 As String,  _
                    ByVal Title5 As String,  _
                    ByVal Artist5 As String,  _
                    ByVal Title6 As String,  _
                    ByVal Artist6 As String,  _
                    ByVal Title7 As String,  _
                    ByVal Artist7 As String,  _
                    ByVal Title8 As String,  _
                    ByVal Artist8 As String,  _
                    ByVal Title9 As String,  _
                    ByVal Artist9 As String,  _
                    ByVal Title10 As String,  _
                    ByVal Artist10 As String,  _
                    ByVal Title11 As String,  _
                    ByVal Artist11 As String,  _
                    ByVal Title12 As String,  _
                    ByVal Artist12 As String,  _
                    ByVal Title13 As String,  _
                    ByVal Artist13 As String,  _
                    ByVal Title14 As String,  _
                    ByVal Artist14 As String,  _
                    ByVal Title15 As String,  _
                    ByVal Artist15 As String,  _
                    ByVal Title16 As String,  _
                    ByVal Artist16 As String,  _
                    ByVal Title17 As String,  _
                    ByVal Artist17 As String,  _
                    ByVal Title18 As String,  _
                    ByVal Artist18 As String,  _
                    ByVal Title19 As String,  _
                    ByVal Artist19 As String,  _
                    ByVal Title20 As String,  _
                    ByVal Artist20 As String,  _
                    ByVal Comments As String) As Cassette_Audio_CustomRow
            Dim rowCassette_Audio_CustomRow As Cassette_Audio_CustomRow = CType(Me.NewRow,Cassette_Audio_CustomRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Heading, Title1, Artist1, Title2, Artist2, Title3, Artist3, Title4, Artist4, Title5, Artist5, Title6, Artist6, Title7, Artist7, Title8, Artist8, Title9, Artist9, Title10, Artist10, Title11, Artist11, Title12, Artist12, Title13, Artist13, Title14, Artist14, Title15, Artist15, Title16, Artist16, Title17, Artist17, Title18, Artist18, Title19, Artist19, Title20, Artist20, Comments}
            rowCassette_Audio_CustomRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCassette_Audio_CustomRow)
            Return rowCassette_Audio_CustomRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As Cassette_Audio_CustomRow
            Return CType(Me.Rows.Find(New Object() {ID}),Cassette_Audio_CustomRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Cassette_Audio_CustomDataTable = CType(MyBase.Clone,Cassette_Audio_CustomDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Cassette_Audio_CustomDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnHeading = MyBase.Columns("Heading")
            Me.columnTitle1 = MyBase.Columns("Title1")
            Me.columnArtist1 = MyBase.Columns("Artist1")
            Me.columnTitle2 = MyBase.Columns("Title2")
            Me.columnArtist2 = MyBase.Columns("Artist2")
            Me.columnTitle3 = MyBase.Columns("Title3")
            Me.columnArtist3 = MyBase.Columns("Artist3")
            Me.columnTitle4 = MyBase.Columns("Title4")
            Me.columnArtist4 = MyBase.Columns("Artist4")
            Me.columnTitle5 = MyBase.Columns("Title5")
            Me.columnArtist5 = MyBase.Columns("Artist5")
            Me.columnTitle6 = MyBase.Columns("Title6")
            Me.columnArtist6 = MyBase.Columns("Artist6")
            Me.columnTitle7 = MyBase.Columns("Title7")
            Me.columnArtist7 = MyBase.Columns("Artist7")
            Me.columnTitle8 = MyBase.Columns("Title8")
            Me.columnArtist8 = MyBase.Columns("Artist8")
            Me.columnTitle9 = MyBase.Columns("Title9")
            Me.columnArtist9 = MyBase.Columns("Artist9")
            Me.columnTitle10 = MyBase.Columns("Title10")
            Me.columnArtist10 = MyBase.Columns("Artist10")
            Me.columnTitle11 = MyBase.Columns("Title11")
            Me.columnArtist11 = MyBase.Columns("Artist11")
            Me.columnTitle12 = MyBase.Columns("Title12")
            Me.columnArtist12 = MyBase.Columns("Artist12")
            Me.columnTitle13 = MyBase.Columns("Title13")
            Me.columnArtist13 = MyBase.Columns("Artist13")
            Me.columnTitle14 = MyBase.Columns("Title14")
            Me.columnArtist14 = MyBase.Columns("Artist14")
            Me.columnTitle15 = MyBase.Columns("Title15")
            Me.columnArtist15 = MyBase.Columns("Artist15")
            Me.columnTitle16 = MyBase.Columns("Title16")
            Me.columnArtist16 = MyBase.Columns("Artist16")
            Me.columnTitle17 = MyBase.Columns("Title17")
            Me.columnArtist17 = MyBase.Columns("Artist17")
            Me.columnTitle18 = MyBase.Columns("Title18")
            Me.columnArtist18 = MyBase.Columns("Artist18")
            Me.columnTitle19 = MyBase.Columns("Title19")
            Me.columnArtist19 = MyBase.Columns("Artist19")
            Me.columnTitle20 = MyBase.Columns("Title20")
            Me.columnArtist20 = MyBase.Columns("Artist20")
            Me.columnComments = MyBase.Columns("Comments")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnHeading = New Global.System.Data.DataColumn("Heading", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeading)
            Me.columnTitle1 = New Global.System.Data.DataColumn("Title1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle1)
            Me.columnArtist1 = New Global.System.Data.DataColumn("Artist1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist1)
            Me.columnTitle2 = New Global.System.Data.DataColumn("Title2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle2)
            Me.columnArtist2 = New Global.System.Data.DataColumn("Artist2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist2)
            Me.columnTitle3 = New Global.System.Data.DataColumn("Title3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle3)
            Me.columnArtist3 = New Global.System.Data.DataColumn("Artist3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist3)
            Me.columnTitle4 = New Global.System.Data.DataColumn("Title4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle4)
            Me.columnArtist4 = New Global.System.Data.DataColumn("Artist4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist4)
            Me.columnTitle5 = New Global.System.Data.DataColumn("Title5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle5)
            Me.columnArtist5 = New Global.System.Data.DataColumn("Artist5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist5)
            Me.columnTitle6 = New Global.System.Data.DataColumn("Title6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle6)
            Me.columnArtist6 = New Global.System.Data.DataColumn("Artist6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist6)
            Me.columnTitle7 = New Global.System.Data.DataColumn("Title7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle7)
            Me.columnArtist7 = New Global.System.Data.DataColumn("Artist7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist7)
            Me.columnTitle8 = New Global.System.Data.DataColumn("Title8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle8)
            Me.columnArtist8 = New Global.System.Data.DataColumn("Artist8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist8)
            Me.columnTitle9 = New Global.System.Data.DataColumn("Title9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle9)
            Me.columnArtist9 = New Global.System.Data.DataColumn("Artist9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist9)
            Me.columnTitle10 = New Global.System.Data.DataColumn("Title10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle10)
            Me.columnArtist10 = New Global.System.Data.DataColumn("Artist10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist10)
            Me.columnTitle11 = New Global.System.Data.DataColumn("Title11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle11)
            Me.columnArtist11 = New Global.System.Data.DataColumn("Artist11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist11)
            Me.columnTitle12 = New Global.System.Data.DataColumn("Title12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle12)
            Me.columnArtist12 = New Global.System.Data.DataColumn("Artist12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist12)
            Me.columnTitle13 = New Global.System.Data.DataColumn("Title13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle13)
            Me.columnArtist13 = New Global.System.Data.DataColumn("Artist13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist13)
            Me.columnTitle14 = New Global.System.Data.DataColumn("Title14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle14)
            Me.columnArtist14 = New Global.System.Data.DataColumn("Artist14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist14)
            Me.columnTitle15 = New Global.System.Data.DataColumn("Title15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle15)
            Me.columnArtist15 = New Global.System.Data.DataColumn("Artist15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist15)
            Me.columnTitle16 = New Global.System.Data.DataColumn("Title16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle16)
            Me.columnArtist16 = New Global.System.Data.DataColumn("Artist16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist16)
            Me.columnTitle17 = New Global.System.Data.DataColumn("Title17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle17)
            Me.columnArtist17 = New Global.System.Data.DataColumn("Artist17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist17)
            Me.columnTitle18 = New Global.System.Data.DataColumn("Title18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle18)
            Me.columnArtist18 = New Global.System.Data.DataColumn("Artist18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist18)
            Me.columnTitle19 = New Global.System.Data.DataColumn("Title19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle19)
            Me.columnArtist19 = New Global.System.Data.DataColumn("Artist19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist19)
            Me.columnTitle20 = New Global.System.Data.DataColumn("Title20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle20)
            Me.columnArtist20 = New Global.System.Data.DataColumn("Artist20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist20)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnHeading.MaxLength = 255
            Me.columnTitle1.MaxLength = 255
            Me.columnArtist1.MaxLength = 255
            Me.columnTitle2.MaxLength = 255
            Me.columnArtist2.MaxLength = 255
            Me.columnTitle3.MaxLength = 255
            Me.columnArtist3.MaxLength = 255
            Me.columnTitle4.MaxLength = 255
            Me.columnArtist4.MaxLength = 255
            Me.columnTitle5.MaxLength = 255
            Me.columnArtist5.MaxLength = 255
            Me.columnTitle6.MaxLength = 255
            Me.columnArtist6.MaxLength = 255
            Me.columnTitle7.MaxLength = 255
            Me.columnArtist7.MaxLength = 255
            Me.columnTitle8.MaxLength = 255
            Me.columnArtist8.MaxLength = 255
            Me.columnTitle9.MaxLength = 255
            Me.columnArtist9.MaxLength = 255
            Me.columnTitle10.MaxLength = 255
            Me.columnArtist10.MaxLength = 255
            Me.columnTitle11.MaxLength = 255
            Me.columnArtist11.MaxLength = 255
            Me.columnTitle12.MaxLength = 255
            Me.columnArtist12.MaxLength = 255
            Me.columnTitle13.MaxLength = 255
            Me.columnArtist13.MaxLength = 255
            Me.columnTitle14.MaxLength = 255
            Me.columnArtist14.MaxLength = 255
            Me.columnTitle15.MaxLength = 255
            Me.columnArtist15.MaxLength = 255
            Me.columnTitle16.MaxLength = 255
            Me.columnArtist16.MaxLength = 255
            Me.columnTitle17.MaxLength = 255
            Me.columnArtist17.MaxLength = 255
            Me.columnTitle18.MaxLength = 255
            Me.columnArtist18.MaxLength = 255
            Me.columnTitle19.MaxLength = 255
            Me.columnArtist19.MaxLength = 255
            Me.columnTitle20.MaxLength = 255
            Me.columnArtist20.MaxLength = 255
            Me.columnComments.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCassette_Audio_CustomRow() As Cassette_Audio_CustomRow
            Return CType(Me.NewRow,Cassette_Audio_CustomRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Cassette_Audio_CustomRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Cassette_Audio_CustomRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Cassette_Audio_CustomRowChanged(Me, New Cassette_Audio_CustomRowChangeEvent(CType(e.Row,Cassette_Audio_CustomRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Cassette_Audio_CustomRowChanging(Me, New Cassette_Audio_CustomRowChangeEvent(CType(e.Row,Cassette_Audio_CustomRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Cassette_Audio_CustomRowDeleted(Me, New Cassette_Audio_CustomRowChangeEvent(CType(e.Row,Cassette_Audio_CustomRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Cassette_Audio_CustomRowDeleting(Me, New Cassette_Audio_CustomRowChangeEvent(CType(e.Row,Cassette_Audio_CustomRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCassette_Audio_CustomRow(ByVal row As Cassette_Audio_CustomRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
