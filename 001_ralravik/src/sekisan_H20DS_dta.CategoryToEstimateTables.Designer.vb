Option Strict Off
Option Explicit On

Partial Public Class sekisan_H20DS_dta
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 区分テーブルDataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分テーブルRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 区分テーブルDataTable = CType(MyBase.Clone,区分テーブルDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 区分テーブルDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column区分 = MyBase.Columns("区分")
            Me.column区分ふりがな = MyBase.Columns("区分ふりがな")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column区分 = New Global.System.Data.DataColumn("区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分)
            Me.column区分ふりがな = New Global.System.Data.DataColumn("区分ふりがな", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分ふりがな)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.column区分.MaxLength = 255
            Me.column区分ふりがな.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function New区分テーブルRow() As 区分テーブルRow
            Return CType(Me.NewRow,区分テーブルRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 区分テーブルRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(区分テーブルRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.区分テーブルRowChangedEvent) Is Nothing) Then
                RaiseEvent 区分テーブルRowChanged(Me, New 区分テーブルRowChangeEvent(CType(e.Row,区分テーブルRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.区分テーブルRowChangingEvent) Is Nothing) Then
                RaiseEvent 区分テーブルRowChanging(Me, New 区分テーブルRowChangeEvent(CType(e.Row,区分テーブルRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.区分テーブルRowDeletedEvent) Is Nothing) Then
                RaiseEvent 区分テーブルRowDeleted(Me, New 区分テーブルRowChangeEvent(CType(e.Row,区分テーブルRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.区分テーブルRowDeletingEvent) Is Nothing) Then
                RaiseEvent 区分テーブルRowDeleting(Me, New 区分テーブルRowChangeEvent(CType(e.Row,区分テーブルRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Remove区分テーブルRow(ByVal row As 区分テーブルRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As sekisan_H20DS_dta = New sekisan_H20DS_dta()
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
            attribute2.FixedValue = "区分テーブルDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 積算テーブルDataTable
        Inherits Global.System.Data.TypedTableBase(Of 積算テーブルRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnレベル０ As Global.System.Data.DataColumn
        
        Private _column工事区分_レベル１_ As Global.System.Data.DataColumn
        
        Private column工事区分ふりがな As Global.System.Data.DataColumn
        
        Private _column工種_レベル２_ As Global.System.Data.DataColumn
        
        Private column工種ふりがな As Global.System.Data.DataColumn
        
        Private _column種別_レベル３_ As Global.System.Data.DataColumn
        
        Private column種別ふりがな As Global.System.Data.DataColumn
        
        Private _column細別_レベル４_ As Global.System.Data.DataColumn
        
        Private column細別ふりがな As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "積算テーブル"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property レベル０Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnレベル０
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _工事区分_レベル１_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column工事区分_レベル１_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 工事区分ふりがなColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column工事区分ふりがな
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _工種_レベル２_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column工種_レベル２_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 工種ふりがなColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column工種ふりがな
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _種別_レベル３_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column種別_レベル３_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 種別ふりがなColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column種別ふりがな
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _細別_レベル４_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column細別_レベル４_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 細別ふりがなColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column細別ふりがな
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 積算テーブルRow
            Get
                Return CType(Me.Rows(index),積算テーブルRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 積算テーブルRowChanging As 積算テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 積算テーブルRowChanged As 積算テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 積算テーブルRowDeleting As 積算テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 積算テーブルRowDeleted As 積算テーブルRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Add積算テーブルRow(ByVal row As 積算テーブルRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Add積算テーブルRow(ByVal レベル０ As String, ByVal _工事区分_レベル１_ As String, ByVal 工事区分ふりがな As String, ByVal _工種_レベル２_ As String, ByVal 工種ふりがな As String, ByVal _種別_レベル３_ As String, ByVal 種別ふりがな As String, ByVal _細別_レベル４_ As String, ByVal 細別ふりがな As String) As 積算テーブルRow
            Dim row積算テーブルRow As 積算テーブルRow = CType(Me.NewRow,積算テーブルRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, レベル０, _工事区分_レベル１_, 工事区分ふりがな, _工種_レベル２_, 工種ふりがな, _種別_レベル３_, 種別ふりがな, _細別_レベル４_, 細別ふりがな}
            row積算テーブルRow.ItemArray = columnValuesArray
            Me.Rows.Add(row積算テーブルRow)
            Return row積算テーブルRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As 積算テーブルRow
            Return CType(Me.Rows.Find(New Object() {ID}),積算テーブルRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 積算テーブルDataTable = CType(MyBase.Clone,積算テーブルDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 積算テーブルDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnレベル０ = MyBase.Columns("レベル０")
            Me._column工事区分_レベル１_ = MyBase.Columns("工事区分（レベル１）")
            Me.column工事区分ふりがな = MyBase.Columns("工事区分ふりがな")
            Me._column工種_レベル２_ = MyBase.Columns("工種（レベル２）")
            Me.column工種ふりがな = MyBase.Columns("工種ふりがな")
            Me._column種別_レベル３_ = MyBase.Columns("種別（レベル３）")
            Me.column種別ふりがな = MyBase.Columns("種別ふりがな")
            Me._column細別_レベル４_ = MyBase.Columns("細別（レベル４）")
            Me.column細別ふりがな = MyBase.Columns("細別ふりがな")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnレベル０ = New Global.System.Data.DataColumn("レベル０", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレベル０)
            Me._column工事区分_レベル１_ = New Global.System.Data.DataColumn("工事区分（レベル１）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column工事区分_レベル１_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column工事区分_レベル１_")
            Me._column工事区分_レベル１_.ExtendedProperties.Add("Generator_UserColumnName", "工事区分（レベル１）")
            MyBase.Columns.Add(Me._column工事区分_レベル１_)
            Me.column工事区分ふりがな = New Global.System.Data.DataColumn("工事区分ふりがな", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column工事区分ふりがな)
            Me._column工種_レベル２_ = New Global.System.Data.DataColumn("工種（レベル２）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column工種_レベル２_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column工種_レベル２_")
            Me._column工種_レベル２_.ExtendedProperties.Add("Generator_UserColumnName", "工種（レベル２）")
            MyBase.Columns.Add(Me._column工種_レベル２_)
            Me.column工種ふりがな = New Global.System.Data.DataColumn("工種ふりがな", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column工種ふりがな)
            Me._column種別_レベル３_ = New Global.System.Data.DataColumn("種別（レベル３）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column種別_レベル３_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column種別_レベル３_")
            Me._column種別_レベル３_.ExtendedProperties.Add("Generator_UserColumnName", "種別（レベル３）")
            MyBase.Columns.Add(Me._column種別_レベル３_)
            Me.column種別ふりがな = New Global.System.Data.DataColumn("種別ふりがな", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種別ふりがな)
            Me._column細別_レベル４_ = New Global.System.Data.DataColumn("細別（レベル４）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column細別_レベル４_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column細別_レベル４_")
            Me._column細別_レベル４_.ExtendedProperties.Add("Generator_UserColumnName", "細別（レベル４）")
            MyBase.Columns.Add(Me._column細別_レベル４_)
            Me.column細別ふりがな = New Global.System.Data.DataColumn("細別ふりがな", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column細別ふりがな)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnレベル０.MaxLength = 255
            Me._column工事区分_レベル１_.MaxLength = 255
            Me.column工事区分ふりがな.MaxLength = 255
            Me._column工種_レベル２_.MaxLength = 255
            Me.column工種ふりがな.MaxLength = 255
            Me._column種別_レベル３_.MaxLength = 255
            Me.column種別ふりがな.MaxLength = 255
            Me._column細別_レベル４_.MaxLength = 255
            Me.column細別ふりがな.MaxLength = 255
        End Sub
    End Class
End Class
