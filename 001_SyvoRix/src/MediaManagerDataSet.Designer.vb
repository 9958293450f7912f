Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MediaManagerDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MediaManagerDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCassette_Audio_Custom As Cassette_Audio_CustomDataTable
    
    Private tableCassette_Audio_Original As Cassette_Audio_OriginalDataTable
    
    Private tableCassette_Video_Custom As Cassette_Video_CustomDataTable
    
    Private tableCassette_Video_Original As Cassette_Video_OriginalDataTable
    
    Private tableCDCol As CDColDataTable
    
    Private tableCountries As CountriesDataTable
    
    Private tableDistributors As DistributorsDataTable
    
    Private tableDVDCol As DVDColDataTable
    
    Private tableEra As EraDataTable
    
    Private tableExceptionList As ExceptionListDataTable
    
    Private tableGenre_Audio As Genre_AudioDataTable
    
    Private tableGenre_Official As Genre_OfficialDataTable
    
    Private tableGenre_Video As Genre_VideoDataTable
    
    Private tableLabels As LabelsDataTable
    
    Private tableLPCol As LPColDataTable
    
    Private tableMP3Col As MP3ColDataTable
    
    Private tableRejects As RejectsDataTable
    
    Private tableVACompSong As VACompSongDataTable
    
    Private tableWishlistData As WishlistDataDataTable
    
    Private tableWishlists As WishlistsDataTable
    
    Private tablecust_db_names As cust_db_namesDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Cassette_Audio_Custom")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Audio_CustomDataTable(ds.Tables("Cassette_Audio_Custom")))
            End If
            If (Not (ds.Tables("Cassette_Audio_Original")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Audio_OriginalDataTable(ds.Tables("Cassette_Audio_Original")))
            End If
            If (Not (ds.Tables("Cassette_Video_Custom")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Video_CustomDataTable(ds.Tables("Cassette_Video_Custom")))
            End If
            If (Not (ds.Tables("Cassette_Video_Original")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Video_OriginalDataTable(ds.Tables("Cassette_Video_Original")))
            End If
            If (Not (ds.Tables("CDCol")) Is Nothing) Then
                MyBase.Tables.Add(New CDColDataTable(ds.Tables("CDCol")))
            End If
            If (Not (ds.Tables("Countries")) Is Nothing) Then
                MyBase.Tables.Add(New CountriesDataTable(ds.Tables("Countries")))
            End If
            If (Not (ds.Tables("Distributors")) Is Nothing) Then
                MyBase.Tables.Add(New DistributorsDataTable(ds.Tables("Distributors")))
            End If
            If (Not (ds.Tables("DVDCol")) Is Nothing) Then
                MyBase.Tables.Add(New DVDColDataTable(ds.Tables("DVDCol")))
            End If
            If (Not (ds.Tables("Era")) Is Nothing) Then
                MyBase.Tables.Add(New EraDataTable(ds.Tables("Era")))
            End If
            If (Not (ds.Tables("ExceptionList")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionListDataTable(ds.Tables("ExceptionList")))
            End If
            If (Not (ds.Tables("Genre_Audio")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_AudioDataTable(ds.Tables("Genre_Audio")))
            End If
            If (Not (ds.Tables("Genre_Official")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_OfficialDataTable(ds.Tables("Genre_Official")))
            End If
            If (Not (ds.Tables("Genre_Video")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_VideoDataTable(ds.Tables("Genre_Video")))
            End If
            If (Not (ds.Tables("Labels")) Is Nothing) Then
                MyBase.Tables.Add(New LabelsDataTable(ds.Tables("Labels")))
            End If
            If (Not (ds.Tables("LPCol")) Is Nothing) Then
                MyBase.Tables.Add(New LPColDataTable(ds.Tables("LPCol")))
            End If
            If (Not (ds.Tables("MP3Col")) Is Nothing) Then
                MyBase.Tables.Add(New MP3ColDataTable(ds.Tables("MP3Col")))
            End If
            If (Not (ds.Tables("Rejects")) Is Nothing) Then
                MyBase.Tables.Add(New RejectsDataTable(ds.Tables("Rejects")))
            End If
            If (Not (ds.Tables("VACompSong")) Is Nothing) Then
                MyBase.Tables.Add(New VACompSongDataTable(ds.Tables("VACompSong")))
            End If
            If (Not (ds.Tables("WishlistData")) Is Nothing) Then
                MyBase.Tables.Add(New WishlistDataDataTable(ds.Tables("WishlistData")))
            End If
            If (Not (ds.Tables("Wishlists")) Is Nothing) Then
                MyBase.Tables.Add(New WishlistsDataTable(ds.Tables("Wishlists")))
            End If
            If (Not (ds.Tables("cust_db_names")) Is Nothing) Then
                MyBase.Tables.Add(New cust_db_namesDataTable(ds.Tables("cust_db_names")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cassette_Audio_Custom() As Cassette_Audio_CustomDataTable
        Get
            Return Me.tableCassette_Audio_Custom
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cassette_Audio_Original() As Cassette_Audio_OriginalDataTable
        Get
            Return Me.tableCassette_Audio_Original
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cassette_Video_Custom() As Cassette_Video_CustomDataTable
        Get
            Return Me.tableCassette_Video_Custom
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cassette_Video_Original() As Cassette_Video_OriginalDataTable
        Get
            Return Me.tableCassette_Video_Original
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CDCol() As CDColDataTable
        Get
            Return Me.tableCDCol
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Countries() As CountriesDataTable
        Get
            Return Me.tableCountries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Distributors() As DistributorsDataTable
        Get
            Return Me.tableDistributors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DVDCol() As DVDColDataTable
        Get
            Return Me.tableDVDCol
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Era() As EraDataTable
        Get
            Return Me.tableEra
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionList() As ExceptionListDataTable
        Get
            Return Me.tableExceptionList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Genre_Audio() As Genre_AudioDataTable
        Get
            Return Me.tableGenre_Audio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Genre_Official() As Genre_OfficialDataTable
        Get
            Return Me.tableGenre_Official
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Genre_Video() As Genre_VideoDataTable
        Get
            Return Me.tableGenre_Video
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Labels() As LabelsDataTable
        Get
            Return Me.tableLabels
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LPCol() As LPColDataTable
        Get
            Return Me.tableLPCol
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MP3Col() As MP3ColDataTable
        Get
            Return Me.tableMP3Col
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Rejects() As RejectsDataTable
        Get
            Return Me.tableRejects
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VACompSong() As VACompSongDataTable
        Get
            Return Me.tableVACompSong
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WishlistData() As WishlistDataDataTable
        Get
            Return Me.tableWishlistData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Wishlists() As WishlistsDataTable
        Get
            Return Me.tableWishlists
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property cust_db_names() As cust_db_namesDataTable
        Get
            Return Me.tablecust_db_names
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As MediaManagerDataSet = CType(MyBase.Clone,MediaManagerDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Cassette_Audio_Custom")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Audio_CustomDataTable(ds.Tables("Cassette_Audio_Custom")))
            End If
            If (Not (ds.Tables("Cassette_Audio_Original")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Audio_OriginalDataTable(ds.Tables("Cassette_Audio_Original")))
            End If
            If (Not (ds.Tables("Cassette_Video_Custom")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Video_CustomDataTable(ds.Tables("Cassette_Video_Custom")))
            End If
            If (Not (ds.Tables("Cassette_Video_Original")) Is Nothing) Then
                MyBase.Tables.Add(New Cassette_Video_OriginalDataTable(ds.Tables("Cassette_Video_Original")))
            End If
            If (Not (ds.Tables("CDCol")) Is Nothing) Then
                MyBase.Tables.Add(New CDColDataTable(ds.Tables("CDCol")))
            End If
            If (Not (ds.Tables("Countries")) Is Nothing) Then
                MyBase.Tables.Add(New CountriesDataTable(ds.Tables("Countries")))
            End If
            If (Not (ds.Tables("Distributors")) Is Nothing) Then
                MyBase.Tables.Add(New DistributorsDataTable(ds.Tables("Distributors")))
            End If
            If (Not (ds.Tables("DVDCol")) Is Nothing) Then
                MyBase.Tables.Add(New DVDColDataTable(ds.Tables("DVDCol")))
            End If
            If (Not (ds.Tables("Era")) Is Nothing) Then
                MyBase.Tables.Add(New EraDataTable(ds.Tables("Era")))
            End If
            If (Not (ds.Tables("ExceptionList")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionListDataTable(ds.Tables("ExceptionList")))
            End If
            If (Not (ds.Tables("Genre_Audio")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_AudioDataTable(ds.Tables("Genre_Audio")))
            End If
            If (Not (ds.Tables("Genre_Official")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_OfficialDataTable(ds.Tables("Genre_Official")))
            End If
            If (Not (ds.Tables("Genre_Video")) Is Nothing) Then
                MyBase.Tables.Add(New Genre_VideoDataTable(ds.Tables("Genre_Video")))
            End If
            If (Not (ds.Tables("Labels")) Is Nothing) Then
                MyBase.Tables.Add(New LabelsDataTable(ds.Tables("Labels")))
            End If
            If (Not (ds.Tables("LPCol")) Is Nothing) Then
                MyBase.Tables.Add(New LPColDataTable(ds.Tables("LPCol")))
            End If
            If (Not (ds.Tables("MP3Col")) Is Nothing) Then
                MyBase.Tables.Add(New MP3ColDataTable(ds.Tables("MP3Col")))
            End If
            If (Not (ds.Tables("Rejects")) Is Nothing) Then
                MyBase.Tables.Add(New RejectsDataTable(ds.Tables("Rejects")))
            End If
            If (Not (ds.Tables("VACompSong")) Is Nothing) Then
                MyBase.Tables.Add(New VACompSongDataTable(ds.Tables("VACompSong")))
            End If
            If (Not (ds.Tables("WishlistData")) Is Nothing) Then
                MyBase.Tables.Add(New WishlistDataDataTable(ds.Tables("WishlistData")))
            End If
            If (Not (ds.Tables("Wishlists")) Is Nothing) Then
                MyBase.Tables.Add(New WishlistsDataTable(ds.Tables("Wishlists")))
            End If
            If (Not (ds.Tables("cust_db_names")) Is Nothing) Then
                MyBase.Tables.Add(New cust_db_namesDataTable(ds.Tables("cust_db_names")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
