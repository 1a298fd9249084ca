'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sekisan_H20DS_dta"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sekisan_H20DS_dta
    Inherits Global.System.Data.DataSet
    
    Private table区分テーブル As 区分テーブルDataTable
    
    Private table積算テーブル As 積算テーブルDataTable
    
    Private table工種 As 工種DataTable
    
    Private table工法 As 工法DataTable
    
    Private table地域コード1 As 地域コード1DataTable
    
    Private table地域コード2 As 地域コード2DataTable
    
    Private table発注機関コード As 発注機関コードDataTable
    
    Private _table発注_小 As _発注_小DataTable
    
    Private _table発注_大 As _発注_大DataTable
    
    Private _table発注_中 As _発注_中DataTable
    
    Private table業務キーワード As 業務キーワードDataTable
    
    Private table業務分野コード As 業務分野コードDataTable
    
    Private table水系路線名称 As 水系路線名称DataTable
    
    Private _table水系_区分 As _水系_区分DataTable
    
    Private _table水系_種別 As _水系_種別DataTable
    
    Private _table業務キー_分類 As _業務キー_分類DataTable
    
    Private _table業務コード1_部門 As _業務コード1_部門DataTable
    
    Private _table業務コード2_詳細部門 As _業務コード2_詳細部門DataTable
    
    Private _table業務コード3_業務段階 As _業務コード3_業務段階DataTable
    
    Private _table業務コード4_業務内容 As _業務コード4_業務内容DataTable
    
    Private table発注機関コードT As 発注機関コードTDataTable
    
    Private _table発注_大T As _発注_大TDataTable
    
    Private _table発注_中T As _発注_中TDataTable
    
    Private _table発注_小T As _発注_小TDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            If (Not (ds.Tables("区分テーブル")) Is Nothing) Then
                MyBase.Tables.Add(New 区分テーブルDataTable(ds.Tables("区分テーブル")))
            End If
            If (Not (ds.Tables("積算テーブル")) Is Nothing) Then
                MyBase.Tables.Add(New 積算テーブルDataTable(ds.Tables("積算テーブル")))
            End If
            If (Not (ds.Tables("工種")) Is Nothing) Then
                MyBase.Tables.Add(New 工種DataTable(ds.Tables("工種")))
            End If
            If (Not (ds.Tables("工法")) Is Nothing) Then
                MyBase.Tables.Add(New 工法DataTable(ds.Tables("工法")))
            End If
            If (Not (ds.Tables("地域コード1")) Is Nothing) Then
                MyBase.Tables.Add(New 地域コード1DataTable(ds.Tables("地域コード1")))
            End If
            If (Not (ds.Tables("地域コード2")) Is Nothing) Then
                MyBase.Tables.Add(New 地域コード2DataTable(ds.Tables("地域コード2")))
            End If
            If (Not (ds.Tables("発注機関コード")) Is Nothing) Then
                MyBase.Tables.Add(New 発注機関コードDataTable(ds.Tables("発注機関コード")))
            End If
            If (Not (ds.Tables("発注-小")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_小DataTable(ds.Tables("発注-小")))
            End If
            If (Not (ds.Tables("発注-大")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_大DataTable(ds.Tables("発注-大")))
            End If
            If (Not (ds.Tables("発注-中")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_中DataTable(ds.Tables("発注-中")))
            End If
            If (Not (ds.Tables("業務キーワード")) Is Nothing) Then
                MyBase.Tables.Add(New 業務キーワードDataTable(ds.Tables("業務キーワード")))
            End If
            If (Not (ds.Tables("業務分野コード")) Is Nothing) Then
                MyBase.Tables.Add(New 業務分野コードDataTable(ds.Tables("業務分野コード")))
            End If
            If (Not (ds.Tables("水系路線名称")) Is Nothing) Then
                MyBase.Tables.Add(New 水系路線名称DataTable(ds.Tables("水系路線名称")))
            End If
            If (Not (ds.Tables("水系－区分")) Is Nothing) Then
                MyBase.Tables.Add(New _水系_区分DataTable(ds.Tables("水系－区分")))
            End If
            If (Not (ds.Tables("水系－種別")) Is Nothing) Then
                MyBase.Tables.Add(New _水系_種別DataTable(ds.Tables("水系－種別")))
            End If
            If (Not (ds.Tables("業務キー-分類")) Is Nothing) Then
                MyBase.Tables.Add(New _業務キー_分類DataTable(ds.Tables("業務キー-分類")))
            End If
            If (Not (ds.Tables("業務コード1-部門")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード1_部門DataTable(ds.Tables("業務コード1-部門")))
            End If
            If (Not (ds.Tables("業務コード2-詳細部門")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード2_詳細部門DataTable(ds.Tables("業務コード2-詳細部門")))
            End If
            If (Not (ds.Tables("業務コード3-業務段階")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード3_業務段階DataTable(ds.Tables("業務コード3-業務段階")))
            End If
            If (Not (ds.Tables("業務コード4-業務内容")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード4_業務内容DataTable(ds.Tables("業務コード4-業務内容")))
            End If
            If (Not (ds.Tables("発注機関コードT")) Is Nothing) Then
                MyBase.Tables.Add(New 発注機関コードTDataTable(ds.Tables("発注機関コードT")))
            End If
            If (Not (ds.Tables("発注-大T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_大TDataTable(ds.Tables("発注-大T")))
            End If
            If (Not (ds.Tables("発注-中T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_中TDataTable(ds.Tables("発注-中T")))
            End If
            If (Not (ds.Tables("発注-小T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_小TDataTable(ds.Tables("発注-小T")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 区分テーブル() As 区分テーブルDataTable
        Get
            Return Me.table区分テーブル
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 積算テーブル() As 積算テーブルDataTable
        Get
            Return Me.table積算テーブル
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 工種() As 工種DataTable
        Get
            Return Me.table工種
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 工法() As 工法DataTable
        Get
            Return Me.table工法
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 地域コード1() As 地域コード1DataTable
        Get
            Return Me.table地域コード1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 地域コード2() As 地域コード2DataTable
        Get
            Return Me.table地域コード2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 発注機関コード() As 発注機関コードDataTable
        Get
            Return Me.table発注機関コード
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_小() As _発注_小DataTable
        Get
            Return Me._table発注_小
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_大() As _発注_大DataTable
        Get
            Return Me._table発注_大
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_中() As _発注_中DataTable
        Get
            Return Me._table発注_中
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 業務キーワード() As 業務キーワードDataTable
        Get
            Return Me.table業務キーワード
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 業務分野コード() As 業務分野コードDataTable
        Get
            Return Me.table業務分野コード
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 水系路線名称() As 水系路線名称DataTable
        Get
            Return Me.table水系路線名称
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _水系_区分() As _水系_区分DataTable
        Get
            Return Me._table水系_区分
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _水系_種別() As _水系_種別DataTable
        Get
            Return Me._table水系_種別
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _業務キー_分類() As _業務キー_分類DataTable
        Get
            Return Me._table業務キー_分類
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _業務コード1_部門() As _業務コード1_部門DataTable
        Get
            Return Me._table業務コード1_部門
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _業務コード2_詳細部門() As _業務コード2_詳細部門DataTable
        Get
            Return Me._table業務コード2_詳細部門
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _業務コード3_業務段階() As _業務コード3_業務段階DataTable
        Get
            Return Me._table業務コード3_業務段階
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _業務コード4_業務内容() As _業務コード4_業務内容DataTable
        Get
            Return Me._table業務コード4_業務内容
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 発注機関コードT() As 発注機関コードTDataTable
        Get
            Return Me.table発注機関コードT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_大T() As _発注_大TDataTable
        Get
            Return Me._table発注_大T
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_中T() As _発注_中TDataTable
        Get
            Return Me._table発注_中T
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _発注_小T() As _発注_小TDataTable
        Get
            Return Me._table発注_小T
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As sekisan_H20DS_dta = CType(MyBase.Clone,sekisan_H20DS_dta)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("区分テーブル")) Is Nothing) Then
                MyBase.Tables.Add(New 区分テーブルDataTable(ds.Tables("区分テーブル")))
            End If
            If (Not (ds.Tables("積算テーブル")) Is Nothing) Then
                MyBase.Tables.Add(New 積算テーブルDataTable(ds.Tables("積算テーブル")))
            End If
            If (Not (ds.Tables("工種")) Is Nothing) Then
                MyBase.Tables.Add(New 工種DataTable(ds.Tables("工種")))
            End If
            If (Not (ds.Tables("工法")) Is Nothing) Then
                MyBase.Tables.Add(New 工法DataTable(ds.Tables("工法")))
            End If
            If (Not (ds.Tables("地域コード1")) Is Nothing) Then
                MyBase.Tables.Add(New 地域コード1DataTable(ds.Tables("地域コード1")))
            End If
            If (Not (ds.Tables("地域コード2")) Is Nothing) Then
                MyBase.Tables.Add(New 地域コード2DataTable(ds.Tables("地域コード2")))
            End If
            If (Not (ds.Tables("発注機関コード")) Is Nothing) Then
                MyBase.Tables.Add(New 発注機関コードDataTable(ds.Tables("発注機関コード")))
            End If
            If (Not (ds.Tables("発注-小")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_小DataTable(ds.Tables("発注-小")))
            End If
            If (Not (ds.Tables("発注-大")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_大DataTable(ds.Tables("発注-大")))
            End If
            If (Not (ds.Tables("発注-中")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_中DataTable(ds.Tables("発注-中")))
            End If
            If (Not (ds.Tables("業務キーワード")) Is Nothing) Then
                MyBase.Tables.Add(New 業務キーワードDataTable(ds.Tables("業務キーワード")))
            End If
            If (Not (ds.Tables("業務分野コード")) Is Nothing) Then
                MyBase.Tables.Add(New 業務分野コードDataTable(ds.Tables("業務分野コード")))
            End If
            If (Not (ds.Tables("水系路線名称")) Is Nothing) Then
                MyBase.Tables.Add(New 水系路線名称DataTable(ds.Tables("水系路線名称")))
            End If
            If (Not (ds.Tables("水系－区分")) Is Nothing) Then
                MyBase.Tables.Add(New _水系_区分DataTable(ds.Tables("水系－区分")))
            End If
            If (Not (ds.Tables("水系－種別")) Is Nothing) Then
                MyBase.Tables.Add(New _水系_種別DataTable(ds.Tables("水系－種別")))
            End If
            If (Not (ds.Tables("業務キー-分類")) Is Nothing) Then
                MyBase.Tables.Add(New _業務キー_分類DataTable(ds.Tables("業務キー-分類")))
            End If
            If (Not (ds.Tables("業務コード1-部門")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード1_部門DataTable(ds.Tables("業務コード1-部門")))
            End If
            If (Not (ds.Tables("業務コード2-詳細部門")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード2_詳細部門DataTable(ds.Tables("業務コード2-詳細部門")))
            End If
            If (Not (ds.Tables("業務コード3-業務段階")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード3_業務段階DataTable(ds.Tables("業務コード3-業務段階")))
            End If
            If (Not (ds.Tables("業務コード4-業務内容")) Is Nothing) Then
                MyBase.Tables.Add(New _業務コード4_業務内容DataTable(ds.Tables("業務コード4-業務内容")))
            End If
            If (Not (ds.Tables("発注機関コードT")) Is Nothing) Then
                MyBase.Tables.Add(New 発注機関コードTDataTable(ds.Tables("発注機関コードT")))
            End If
            If (Not (ds.Tables("発注-大T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_大TDataTable(ds.Tables("発注-大T")))
            End If
            If (Not (ds.Tables("発注-中T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_中TDataTable(ds.Tables("発注-中T")))
            End If
            If (Not (ds.Tables("発注-小T")) Is Nothing) Then
                MyBase.Tables.Add(New _発注_小TDataTable(ds.Tables("発注-小T")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
