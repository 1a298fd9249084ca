' A typed DataSet with two typed tables, _業務コード2_詳細部門DataTable and _業務コード3_業務段階DataTable, whose
' columns are all strings capped at 50 characters. Each table builds its columns in InitClass and
' keeps references to them in fields, which InitVars rebinds by name after cloning or
' deserialization. Rows are created through NewRowFromBuilder, so every row the base DataTable
' makes is the typed row class. Row change and deletion notifications from the base are raised
' again as typed events carrying the cast row and its action. GetTypedTableSchema supplies the XML
' schema for the first table and adds the dataset's schema to the caller's schema set only when no
' byte-identical copy is already there.
Partial Public Class sekisan_H20DS_dta
    Inherits Global.System.Data.DataSet
    
    Partial Public Class _業務コード2_詳細部門DataTable
        Inherits Global.System.Data.TypedTableBase(Of _業務コード2_詳細部門Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in a fixed order: 部門コード, then 詳細部門コード, then 詳細部門. That order sets
            ' their ItemArray positions, so reordering these lines would shift values into the
            ' wrong column wherever a whole row is set at once.
            Me.column部門コード = New Global.System.Data.DataColumn("部門コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column部門コード)
            Me.column詳細部門コード = New Global.System.Data.DataColumn("詳細部門コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column詳細部門コード)
            Me.column詳細部門 = New Global.System.Data.DataColumn("詳細部門", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column詳細部門)
            ' A MaxLength of 50 on a string column makes the DataTable reject longer values with
            ' an ArgumentException when they are assigned. A 50-character value is stored, and a
            ' 51-character value throws.
            Me.column部門コード.MaxLength = 50
            Me.column詳細部門コード.MaxLength = 50
            Me.column詳細部門.MaxLength = 50
            ' The user table name uses a hyphen where the class name uses an underscore. Code that
            ' looks the table up by its TableName must use the hyphenated form.
            Me.ExtendedProperties.Add("Generator_TableVarName", "_table業務コード2_詳細部門")
            Me.ExtendedProperties.Add("Generator_UserTableName", "業務コード2-詳細部門")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function New_業務コード2_詳細部門Row() As _業務コード2_詳細部門Row
            ' NewRow goes through NewRowFromBuilder, so this cast cannot fail. The row stays
            ' detached until it is added to Rows.
            Return CType(Me.NewRow,_業務コード2_詳細部門Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base DataTable calls this whenever it needs a row object, including NewRow and
            ' loading data. That is what makes the casts to the typed row elsewhere in the class
            ' valid.
            Return New _業務コード2_詳細部門Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This must name the same class that NewRowFromBuilder creates. The base uses it when
            ' it needs the row type, for example to build row arrays.
            Return GetType(_業務コード2_詳細部門Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so the untyped RowChanged event fires before the typed
            ' one. The typed event is raised only when a handler is attached, so no event object
            ' is created otherwise.
            MyBase.OnRowChanged(e)
            If (Not (Me._業務コード2_詳細部門RowChangedEvent) Is Nothing) Then
                ' e.Action is passed on unchanged, so handlers can tell an Add from a Change or a
                ' Commit.
                RaiseEvent _業務コード2_詳細部門RowChanged(Me, New _業務コード2_詳細部門RowChangeEvent(CType(e.Row,_業務コード2_詳細部門Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before the change is applied. An exception thrown by a typed handler
            ' propagates out of the operation that caused the change.
            MyBase.OnRowChanging(e)
            If (Not (Me._業務コード2_詳細部門RowChangingEvent) Is Nothing) Then
                RaiseEvent _業務コード2_詳細部門RowChanging(Me, New _業務コード2_詳細部門RowChangeEvent(CType(e.Row,_業務コード2_詳細部門Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a row is marked deleted. The typed event gets the same row object that
            ' the base event received.
            MyBase.OnRowDeleted(e)
            If (Not (Me._業務コード2_詳細部門RowDeletedEvent) Is Nothing) Then
                RaiseEvent _業務コード2_詳細部門RowDeleted(Me, New _業務コード2_詳細部門RowChangeEvent(CType(e.Row,_業務コード2_詳細部門Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before deletion, while the row's current values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me._業務コード2_詳細部門RowDeletingEvent) Is Nothing) Then
                RaiseEvent _業務コード2_詳細部門RowDeleting(Me, New _業務コード2_詳細部門RowChangeEvent(CType(e.Row,_業務コード2_詳細部門Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Remove_業務コード2_詳細部門Row(ByVal row As _業務コード2_詳細部門Row)
            ' Rows.Remove takes the row out of the collection completely rather than leaving it in
            ' the Deleted state. As a result, no pending deletion remains for later change
            ' tracking.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The table is described as a complex type. Its content is any number of elements from
            ' the XML Schema namespace, followed by at least one diffgram element, both validated
            ' laxly.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' This fresh dataset is used only to read its Namespace and its full schema. It holds
            ' no data.
            Dim ds As sekisan_H20DS_dta = New sekisan_H20DS_dta()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' A MinOccurs of 0 together with a MaxOccurs of Decimal.MaxValue makes the embedded
            ' schema elements optional and unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs is left at its default, so exactly one diffgram element is expected after
            ' the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The namespace and tableTypeName attributes are fixed values. They let a reader of
            ' the schema find the dataset namespace and the table class.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "_業務コード2_詳細部門DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' dsSchema is the schema of the whole dataset. The block below stops it from being
            ' added twice when the set already holds an identical schema under the same target
            ' namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The byte comparison runs only when the set already has schemas for this target
            ' namespace. Otherwise control goes straight to the Add at the end.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = CType(Nothing,Global.System.Xml.Schema.XmlSchema)
                    ' The dataset schema is serialized once into s1. Each candidate is then
                    ' serialized into s2, which is cleared first with SetLength(0) so that
                    ' leftover bytes from the previous candidate cannot affect its length.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different byte lengths cannot be identical, so the byte loop
                        ' is skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte per test and the loop stops at the
                            ' first mismatch. For example, with two 300-byte streams that differ
                            ' at the 120th byte, both positions end at 120, which is not 300, so
                            ' the candidate is rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The type is
                            ' returned without adding the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no identical schema was found. This also covers a schema in the same
            ' namespace whose bytes differ, in which case dsSchema is added next to it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _業務コード3_業務段階DataTable
        Inherits Global.System.Data.TypedTableBase(Of _業務コード3_業務段階Row)
        
        ''' <summary>
        ''' The four column fields are set by InitClass in the public constructor and by InitVars
        ''' after Clone or deserialization. The Column properties return them as they are.
        ''' </summary>
        Private column部門コード As Global.System.Data.DataColumn
        
        Private column詳細部門コード As Global.System.Data.DataColumn
        
        Private column業務段階コード As Global.System.Data.DataColumn
        
        Private column業務段階 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before BeginInit. BeginInit and EndInit enclose the column creation
            ' in InitClass.
            Me.TableName = "業務コード3-業務段階"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from another table, not its columns or rows, and does
        ''' not call InitClass, so the column fields remain Nothing here. The source table must
        ''' belong to a DataSet, because its settings are compared with table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source overrides its
            ' dataset's value. Settings the source inherited from its dataset are left to be
            ' inherited by this table as well.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, not as objects.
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns from the serialized data. InitVars must then rebind
            ' the fields by name, or the Column properties would return Nothing.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 部門コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column部門コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 詳細部門コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column詳細部門コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 業務段階コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column業務段階コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 業務段階Column() As Global.System.Data.DataColumn
            Get
                Return Me.column業務段階
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Count is the same as Rows.Count. The Browsable(false) attribute keeps it out of
                ' designer property lists.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As _業務コード3_業務段階Row
            Get
                ' The cast always succeeds because every row comes from NewRowFromBuilder. An
                ' index outside 0 to Count-1 throws from Rows.
                Return CType(Me.Rows(index),_業務コード3_業務段階Row)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, and only when at least
        ''' one handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event _業務コード3_業務段階RowChanging As _業務コード3_業務段階RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event _業務コード3_業務段階RowChanged As _業務コード3_業務段階RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event _業務コード3_業務段階RowDeleting As _業務コード3_業務段階RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event _業務コード3_業務段階RowDeleted As _業務コード3_業務段階RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Add_業務コード3_業務段階Row(ByVal row As _業務コード3_業務段階Row)
            ' DataRowCollection.Add throws if the row belongs to another table or is already in
            ' this one.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Add_業務コード3_業務段階Row(ByVal 部門コード As String, ByVal 詳細部門コード As String, ByVal 業務段階コード As String, ByVal 業務段階 As String) As _業務コード3_業務段階Row
            ' The values go in by position in InitClass order. For example,
            ' Add_業務コード3_業務段階Row("01", "02", "03", "x") sets 部門コード to "01", 詳細部門コード to "02",
            ' 業務段階コード to "03" and 業務段階 to "x". A value over 50 characters throws when ItemArray is
            ' set, before the row is added.
            Dim row_業務コード3_業務段階Row As _業務コード3_業務段階Row = CType(Me.NewRow,_業務コード3_業務段階Row)
            Dim columnValuesArray() As Object = New Object() {部門コード, 詳細部門コード, 業務段階コード, 業務段階}
            row_業務コード3_業務段階Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_業務コード3_業務段階Row)
            Return row_業務コード3_業務段階Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the copy through CreateInstance, so the cast holds. The
            ' copy's column fields are empty until InitVars looks them up by name.
            Dim cln As _業務コード3_業務段階DataTable = CType(MyBase.Clone,_業務コード3_業務段階DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone depends on this override to produce the typed class rather than a plain
            ' DataTable.
            Return New _業務コード3_業務段階DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' The lookups are by column name. If a column with that name is absent, the indexer
            ' returns Nothing and the matching property returns Nothing as well.
            Me.column部門コード = MyBase.Columns("部門コード")
            Me.column詳細部門コード = MyBase.Columns("詳細部門コード")
            Me.column業務段階コード = MyBase.Columns("業務段階コード")
            Me.column業務段階 = MyBase.Columns("業務段階")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Column order is 部門コード, 詳細部門コード, 業務段階コード, 業務段階. This order must match the array built
            ' in the four-string Add_業務コード3_業務段階Row overload.
            Me.column部門コード = New Global.System.Data.DataColumn("部門コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column部門コード)
            Me.column詳細部門コード = New Global.System.Data.DataColumn("詳細部門コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column詳細部門コード)
            Me.column業務段階コード = New Global.System.Data.DataColumn("業務段階コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column業務段階コード)
            Me.column業務段階 = New Global.System.Data.DataColumn("業務段階", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column業務段階)
            ' Every column is limited to 50 characters. Longer strings are rejected when they are
            ' assigned.
            Me.column部門コード.MaxLength = 50
            Me.column詳細部門コード.MaxLength = 50
            Me.column業務段階コード.MaxLength = 50
            Me.column業務段階.MaxLength = 50
            ' The hyphenated user name matches the TableName set in the public constructor.
            Me.ExtendedProperties.Add("Generator_TableVarName", "_table業務コード3_業務段階")
            Me.ExtendedProperties.Add("Generator_UserTableName", "業務コード3-業務段階")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function New_業務コード3_業務段階Row() As _業務コード3_業務段階Row
            ' The returned row is detached. Values can be filled in before it is passed to
            ' Add_業務コード3_業務段階Row.
            Return CType(Me.NewRow,_業務コード3_業務段階Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates, whether through NewRow or through loading, is built
            ' here as the typed row.
            Return New _業務コード3_業務段階Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_業務コード3_業務段階Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs before the typed event, the same ordering used in the first
            ' table.
            MyBase.OnRowChanged(e)
            If (Not (Me._業務コード3_業務段階RowChangedEvent) Is Nothing) Then
                RaiseEvent _業務コード3_業務段階RowChanged(Me, New _業務コード3_業務段階RowChangeEvent(CType(e.Row,_業務コード3_業務段階Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before a change is applied. The typed handlers see the row before the new
            ' values are committed.
            MyBase.OnRowChanging(e)
            If (Not (Me._業務コード3_業務段階RowChangingEvent) Is Nothing) Then
                RaiseEvent _業務コード3_業務段階RowChanging(Me, New _業務コード3_業務段階RowChangeEvent(CType(e.Row,_業務コード3_業務段階Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires after the row is marked deleted. The typed handler gets the cast row and
            ' e.Action.
            MyBase.OnRowDeleted(e)
            If (Not (Me._業務コード3_業務段階RowDeletedEvent) Is Nothing) Then
                RaiseEvent _業務コード3_業務段階RowDeleted(Me, New _業務コード3_業務段階RowChangeEvent(CType(e.Row,_業務コード3_業務段階Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before deletion, while the row is still in its previous state.
            MyBase.OnRowDeleting(e)
            If (Not (Me._業務コード3_業務段階RowDeletingEvent) Is Nothing) Then
                RaiseEvent _業務コード3_業務段階RowDeleting(Me, New _業務コード3_業務段階RowChangeEvent(CType(e.Row,_業務コード3_業務段階Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Remove_業務コード3_業務段階Row(ByVal row As _業務コード3_業務段階Row)
            ' The row leaves the collection outright rather than being marked Deleted, so no
            ' pending deletion is kept for it.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
