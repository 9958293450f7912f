Partial Public Class MediaManagerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class cust_db_namesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.cust_db_namesRowDeletingEvent) Is Nothing) Then
                RaiseEvent cust_db_namesRowDeleting(Me, New cust_db_namesRowChangeEvent(CType(e.Row,cust_db_namesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removecust_db_namesRow(ByVal row As cust_db_namesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MediaManagerDataSet = New MediaManagerDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "cust_db_namesDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Cassette_Audio_CustomRow
        Inherits Global.System.Data.DataRow
        
        Private tableCassette_Audio_Custom As Cassette_Audio_CustomDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCassette_Audio_Custom = CType(Me.Table,Cassette_Audio_CustomDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCassette_Audio_Custom.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Heading() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.HeadingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Heading' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.HeadingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title1' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist1' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title2' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist2' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title3' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist3' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title4' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist4' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title5' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist5' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title6' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist6' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title7' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist7' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title8' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist8' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title9' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist9' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title10' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist10' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title11() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title11' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist11() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist11' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title12() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title12' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist12() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist12' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title13() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title13' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist13() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist13' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title14() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title14' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Artist14() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Artist14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Artist14' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Artist14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title15() As String
            Get
                Try 
                    Return CType(Me(Me.tableCassette_Audio_Custom.Title15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title15' in table 'Cassette_Audio_Custom' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCassette_Audio_Custom.Title15Column) = value
            End Set
        End Property
        
    End Class
    
End Class
