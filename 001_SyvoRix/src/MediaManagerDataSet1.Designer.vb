Partial Public Class MediaManagerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCassette_Audio_Custom = CType(MyBase.Tables("Cassette_Audio_Custom"),Cassette_Audio_CustomDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCassette_Audio_Custom) Is Nothing) Then
                Me.tableCassette_Audio_Custom.InitVars
            End If
        End If
        Me.tableCassette_Audio_Original = CType(MyBase.Tables("Cassette_Audio_Original"),Cassette_Audio_OriginalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCassette_Audio_Original) Is Nothing) Then
                Me.tableCassette_Audio_Original.InitVars
            End If
        End If
        Me.tableCassette_Video_Custom = CType(MyBase.Tables("Cassette_Video_Custom"),Cassette_Video_CustomDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCassette_Video_Custom) Is Nothing) Then
                Me.tableCassette_Video_Custom.InitVars
            End If
        End If
        Me.tableCassette_Video_Original = CType(MyBase.Tables("Cassette_Video_Original"),Cassette_Video_OriginalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCassette_Video_Original) Is Nothing) Then
                Me.tableCassette_Video_Original.InitVars
            End If
        End If
        Me.tableCDCol = CType(MyBase.Tables("CDCol"),CDColDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCDCol) Is Nothing) Then
                Me.tableCDCol.InitVars
            End If
        End If
        Me.tableCountries = CType(MyBase.Tables("Countries"),CountriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCountries) Is Nothing) Then
                Me.tableCountries.InitVars
            End If
        End If
        Me.tableDistributors = CType(MyBase.Tables("Distributors"),DistributorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDistributors) Is Nothing) Then
                Me.tableDistributors.InitVars
            End If
        End If
        Me.tableDVDCol = CType(MyBase.Tables("DVDCol"),DVDColDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDVDCol) Is Nothing) Then
                Me.tableDVDCol.InitVars
            End If
        End If
        Me.tableEra = CType(MyBase.Tables("Era"),EraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEra) Is Nothing) Then
                Me.tableEra.InitVars
            End If
        End If
        Me.tableExceptionList = CType(MyBase.Tables("ExceptionList"),ExceptionListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionList) Is Nothing) Then
                Me.tableExceptionList.InitVars
            End If
        End If
        Me.tableGenre_Audio = CType(MyBase.Tables("Genre_Audio"),Genre_AudioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGenre_Audio) Is Nothing) Then
                Me.tableGenre_Audio.InitVars
            End If
        End If
        Me.tableGenre_Official = CType(MyBase.Tables("Genre_Official"),Genre_OfficialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGenre_Official) Is Nothing) Then
                Me.tableGenre_Official.InitVars
            End If
        End If
        Me.tableGenre_Video = CType(MyBase.Tables("Genre_Video"),Genre_VideoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGenre_Video) Is Nothing) Then
                Me.tableGenre_Video.InitVars
            End If
        End If
        Me.tableLabels = CType(MyBase.Tables("Labels"),LabelsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabels) Is Nothing) Then
                Me.tableLabels.InitVars
            End If
        End If
        Me.tableLPCol = CType(MyBase.Tables("LPCol"),LPColDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLPCol) Is Nothing) Then
                Me.tableLPCol.InitVars
            End If
        End If
        Me.tableMP3Col = CType(MyBase.Tables("MP3Col"),MP3ColDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMP3Col) Is Nothing) Then
                Me.tableMP3Col.InitVars
            End If
        End If
        Me.tableRejects = CType(MyBase.Tables("Rejects"),RejectsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRejects) Is Nothing) Then
                Me.tableRejects.InitVars
            End If
        End If
        Me.tableVACompSong = CType(MyBase.Tables("VACompSong"),VACompSongDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVACompSong) Is Nothing) Then
                Me.tableVACompSong.InitVars
            End If
        End If
        Me.tableWishlistData = CType(MyBase.Tables("WishlistData"),WishlistDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWishlistData) Is Nothing) Then
                Me.tableWishlistData.InitVars
            End If
        End If
        Me.tableWishlists = CType(MyBase.Tables("Wishlists"),WishlistsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWishlists) Is Nothing) Then
                Me.tableWishlists.InitVars
            End If
        End If
        Me.tablecust_db_names = CType(MyBase.Tables("cust_db_names"),cust_db_namesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecust_db_names) Is Nothing) Then
                Me.tablecust_db_names.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "MediaManagerDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MediaManagerDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCassette_Audio_Custom = New Cassette_Audio_CustomDataTable()
        MyBase.Tables.Add(Me.tableCassette_Audio_Custom)
        Me.tableCassette_Audio_Original = New Cassette_Audio_OriginalDataTable()
        MyBase.Tables.Add(Me.tableCassette_Audio_Original)
        Me.tableCassette_Video_Custom = New Cassette_Video_CustomDataTable()
        MyBase.Tables.Add(Me.tableCassette_Video_Custom)
        Me.tableCassette_Video_Original = New Cassette_Video_OriginalDataTable()
        MyBase.Tables.Add(Me.tableCassette_Video_Original)
        Me.tableCDCol = New CDColDataTable()
        MyBase.Tables.Add(Me.tableCDCol)
        Me.tableCountries = New CountriesDataTable()
        MyBase.Tables.Add(Me.tableCountries)
        Me.tableDistributors = New DistributorsDataTable()
        MyBase.Tables.Add(Me.tableDistributors)
        Me.tableDVDCol = New DVDColDataTable()
        MyBase.Tables.Add(Me.tableDVDCol)
        Me.tableEra = New EraDataTable()
        MyBase.Tables.Add(Me.tableEra)
        Me.tableExceptionList = New ExceptionListDataTable()
        MyBase.Tables.Add(Me.tableExceptionList)
        Me.tableGenre_Audio = New Genre_AudioDataTable()
        MyBase.Tables.Add(Me.tableGenre_Audio)
        Me.tableGenre_Official = New Genre_OfficialDataTable()
        MyBase.Tables.Add(Me.tableGenre_Official)
        Me.tableGenre_Video = New Genre_VideoDataTable()
        MyBase.Tables.Add(Me.tableGenre_Video)
        Me.tableLabels = New LabelsDataTable()
        MyBase.Tables.Add(Me.tableLabels)
        Me.tableLPCol = New LPColDataTable()
        MyBase.Tables.Add(Me.tableLPCol)
        Me.tableMP3Col = New MP3ColDataTable()
        MyBase.Tables.Add(Me.tableMP3Col)
        Me.tableRejects = New RejectsDataTable()
        MyBase.Tables.Add(Me.tableRejects)
        Me.tableVACompSong = New VACompSongDataTable()
        MyBase.Tables.Add(Me.tableVACompSong)
        Me.tableWishlistData = New WishlistDataDataTable()
        MyBase.Tables.Add(Me.tableWishlistData)
        Me.tableWishlists = New WishlistsDataTable()
        MyBase.Tables.Add(Me.tableWishlists)
        Me.tablecust_db_names = New cust_db_namesDataTable()
        MyBase.Tables.Add(Me.tablecust_db_names)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCassette_Audio_Custom() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCassette_Audio_Original() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCassette_Video_Custom() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCassette_Video_Original() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCDCol() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCountries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDistributors() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDVDCol() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEra() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeExceptionList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGenre_Audio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGenre_Official() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGenre_Video() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLabels() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLPCol() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMP3Col() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRejects() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVACompSong() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeWishlistData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeWishlists() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecust_db_names() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As MediaManagerDataSet = New MediaManagerDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Cassette_Audio_CustomRowChangeEventHandler(ByVal sender As Object, ByVal e As Cassette_Audio_CustomRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Cassette_Audio_OriginalRowChangeEventHandler(ByVal sender As Object, ByVal e As Cassette_Audio_OriginalRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Cassette_Video_CustomRowChangeEventHandler(ByVal sender As Object, ByVal e As Cassette_Video_CustomRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Cassette_Video_OriginalRowChangeEventHandler(ByVal sender As Object, ByVal e As Cassette_Video_OriginalRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub CDColRowChangeEventHandler(ByVal sender As Object, ByVal e As CDColRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub CountriesRowChangeEventHandler(ByVal sender As Object, ByVal e As CountriesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DistributorsRowChangeEventHandler(ByVal sender As Object, ByVal e As DistributorsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DVDColRowChangeEventHandler(ByVal sender As Object, ByVal e As DVDColRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub EraRowChangeEventHandler(ByVal sender As Object, ByVal e As EraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ExceptionListRowChangeEventHandler(ByVal sender As Object, ByVal e As ExceptionListRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Genre_AudioRowChangeEventHandler(ByVal sender As Object, ByVal e As Genre_AudioRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Genre_OfficialRowChangeEventHandler(ByVal sender As Object, ByVal e As Genre_OfficialRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Genre_VideoRowChangeEventHandler(ByVal sender As Object, ByVal e As Genre_VideoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub LabelsRowChangeEventHandler(ByVal sender As Object, ByVal e As LabelsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub LPColRowChangeEventHandler(ByVal sender As Object, ByVal e As LPColRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MP3ColRowChangeEventHandler(ByVal sender As Object, ByVal e As MP3ColRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub RejectsRowChangeEventHandler(ByVal sender As Object, ByVal e As RejectsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VACompSongRowChangeEventHandler(ByVal sender As Object, ByVal e As VACompSongRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub WishlistDataRowChangeEventHandler(ByVal sender As Object, ByVal e As WishlistDataRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub WishlistsRowChangeEventHandler(ByVal sender As Object, ByVal e As WishlistsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub cust_db_namesRowChangeEventHandler(ByVal sender As Object, ByVal e As cust_db_namesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Cassette_Audio_CustomDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnHeading As Global.System.Data.DataColumn
        
        Private columnTitle1 As Global.System.Data.DataColumn
        
        Private columnArtist1 As Global.System.Data.DataColumn
        
        Private columnTitle2 As Global.System.Data.DataColumn
        
        Private columnArtist2 As Global.System.Data.DataColumn
        
        Private columnTitle3 As Global.System.Data.DataColumn
        
        Private columnArtist3 As Global.System.Data.DataColumn
        
        Private columnTitle4 As Global.System.Data.DataColumn
        
        Private columnArtist4 As Global.System.Data.DataColumn
        
        Private columnTitle5 As Global.System.Data.DataColumn
        
        Private columnArtist5 As Global.System.Data.DataColumn
        
        Private columnTitle6 As Global.System.Data.DataColumn
        
        Private columnArtist6 As Global.System.Data.DataColumn
        
        Private columnTitle7 As Global.System.Data.DataColumn
        
        Private columnArtist7 As Global.System.Data.DataColumn
        
        Private columnTitle8 As Global.System.Data.DataColumn
        
        Private columnArtist8 As Global.System.Data.DataColumn
        
        Private columnTitle9 As Global.System.Data.DataColumn
        
        Private columnArtist9 As Global.System.Data.DataColumn
        
        Private columnTitle10 As Global.System.Data.DataColumn
        
        Private columnArtist10 As Global.System.Data.DataColumn
        
        Private columnTitle11 As Global.System.Data.DataColumn
        
        Private columnArtist11 As Global.System.Data.DataColumn
        
        Private columnTitle12 As Global.System.Data.DataColumn
        
        Private columnArtist12 As Global.System.Data.DataColumn
        
        Private columnTitle13 As Global.System.Data.DataColumn
        
        Private columnArtist13 As Global.System.Data.DataColumn
        
        Private columnTitle14 As Global.System.Data.DataColumn
        
        Private columnArtist14 As Global.System.Data.DataColumn
        
        Private columnTitle15 As Global.System.Data.DataColumn
        
        Private columnArtist15 As Global.System.Data.DataColumn
        
        Private columnTitle16 As Global.System.Data.DataColumn
        
        Private columnArtist16 As Global.System.Data.DataColumn
        
        Private columnTitle17 As Global.System.Data.DataColumn
        
        Private columnArtist17 As Global.System.Data.DataColumn
        
        Private columnTitle18 As Global.System.Data.DataColumn
        
        Private columnArtist18 As Global.System.Data.DataColumn
        
        Private columnTitle19 As Global.System.Data.DataColumn
        
        Private columnArtist19 As Global.System.Data.DataColumn
        
        Private columnTitle20 As Global.System.Data.DataColumn
        
        Private columnArtist20 As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Cassette_Audio_CustomRowChanging As Cassette_Audio_CustomRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Cassette_Audio_CustomRowChanged As Cassette_Audio_CustomRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Cassette_Audio_CustomRowDeleting As Cassette_Audio_CustomRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Cassette_Audio_CustomRowDeleted As Cassette_Audio_CustomRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cassette_Audio_Custom"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeadingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeading
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Title13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Artist13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist13
            End Get
        End Property
        
    End Class
    
End Class
