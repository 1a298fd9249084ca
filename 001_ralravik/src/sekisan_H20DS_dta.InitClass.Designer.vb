Partial Public Class sekisan_H20DS_dta
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.table区分テーブル = CType(MyBase.Tables("区分テーブル"),区分テーブルDataTable)
        If (initTable = true) Then
            If (Not (Me.table区分テーブル) Is Nothing) Then
                Me.table区分テーブル.InitVars
            End If
        End If
        Me.table積算テーブル = CType(MyBase.Tables("積算テーブル"),積算テーブルDataTable)
        If (initTable = true) Then
            If (Not (Me.table積算テーブル) Is Nothing) Then
                Me.table積算テーブル.InitVars
            End If
        End If
        Me.table工種 = CType(MyBase.Tables("工種"),工種DataTable)
        If (initTable = true) Then
            If (Not (Me.table工種) Is Nothing) Then
                Me.table工種.InitVars
            End If
        End If
        Me.table工法 = CType(MyBase.Tables("工法"),工法DataTable)
        If (initTable = true) Then
            If (Not (Me.table工法) Is Nothing) Then
                Me.table工法.InitVars
            End If
        End If
        Me.table地域コード1 = CType(MyBase.Tables("地域コード1"),地域コード1DataTable)
        If (initTable = true) Then
            If (Not (Me.table地域コード1) Is Nothing) Then
                Me.table地域コード1.InitVars
            End If
        End If
        Me.table地域コード2 = CType(MyBase.Tables("地域コード2"),地域コード2DataTable)
        If (initTable = true) Then
            If (Not (Me.table地域コード2) Is Nothing) Then
                Me.table地域コード2.InitVars
            End If
        End If
        Me.table発注機関コード = CType(MyBase.Tables("発注機関コード"),発注機関コードDataTable)
        If (initTable = true) Then
            If (Not (Me.table発注機関コード) Is Nothing) Then
                Me.table発注機関コード.InitVars
            End If
        End If
        Me._table発注_小 = CType(MyBase.Tables("発注-小"),_発注_小DataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_小) Is Nothing) Then
                Me._table発注_小.InitVars
            End If
        End If
        Me._table発注_大 = CType(MyBase.Tables("発注-大"),_発注_大DataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_大) Is Nothing) Then
                Me._table発注_大.InitVars
            End If
        End If
        Me._table発注_中 = CType(MyBase.Tables("発注-中"),_発注_中DataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_中) Is Nothing) Then
                Me._table発注_中.InitVars
            End If
        End If
        Me.table業務キーワード = CType(MyBase.Tables("業務キーワード"),業務キーワードDataTable)
        If (initTable = true) Then
            If (Not (Me.table業務キーワード) Is Nothing) Then
                Me.table業務キーワード.InitVars
            End If
        End If
        Me.table業務分野コード = CType(MyBase.Tables("業務分野コード"),業務分野コードDataTable)
        If (initTable = true) Then
            If (Not (Me.table業務分野コード) Is Nothing) Then
                Me.table業務分野コード.InitVars
            End If
        End If
        Me.table水系路線名称 = CType(MyBase.Tables("水系路線名称"),水系路線名称DataTable)
        If (initTable = true) Then
            If (Not (Me.table水系路線名称) Is Nothing) Then
                Me.table水系路線名称.InitVars
            End If
        End If
        Me._table水系_区分 = CType(MyBase.Tables("水系－区分"),_水系_区分DataTable)
        If (initTable = true) Then
            If (Not (Me._table水系_区分) Is Nothing) Then
                Me._table水系_区分.InitVars
            End If
        End If
        Me._table水系_種別 = CType(MyBase.Tables("水系－種別"),_水系_種別DataTable)
        If (initTable = true) Then
            If (Not (Me._table水系_種別) Is Nothing) Then
                Me._table水系_種別.InitVars
            End If
        End If
        Me._table業務キー_分類 = CType(MyBase.Tables("業務キー-分類"),_業務キー_分類DataTable)
        If (initTable = true) Then
            If (Not (Me._table業務キー_分類) Is Nothing) Then
                Me._table業務キー_分類.InitVars
            End If
        End If
        Me._table業務コード1_部門 = CType(MyBase.Tables("業務コード1-部門"),_業務コード1_部門DataTable)
        If (initTable = true) Then
            If (Not (Me._table業務コード1_部門) Is Nothing) Then
                Me._table業務コード1_部門.InitVars
            End If
        End If
        Me._table業務コード2_詳細部門 = CType(MyBase.Tables("業務コード2-詳細部門"),_業務コード2_詳細部門DataTable)
        If (initTable = true) Then
            If (Not (Me._table業務コード2_詳細部門) Is Nothing) Then
                Me._table業務コード2_詳細部門.InitVars
            End If
        End If
        Me._table業務コード3_業務段階 = CType(MyBase.Tables("業務コード3-業務段階"),_業務コード3_業務段階DataTable)
        If (initTable = true) Then
            If (Not (Me._table業務コード3_業務段階) Is Nothing) Then
                Me._table業務コード3_業務段階.InitVars
            End If
        End If
        Me._table業務コード4_業務内容 = CType(MyBase.Tables("業務コード4-業務内容"),_業務コード4_業務内容DataTable)
        If (initTable = true) Then
            If (Not (Me._table業務コード4_業務内容) Is Nothing) Then
                Me._table業務コード4_業務内容.InitVars
            End If
        End If
        Me.table発注機関コードT = CType(MyBase.Tables("発注機関コードT"),発注機関コードTDataTable)
        If (initTable = true) Then
            If (Not (Me.table発注機関コードT) Is Nothing) Then
                Me.table発注機関コードT.InitVars
            End If
        End If
        Me._table発注_大T = CType(MyBase.Tables("発注-大T"),_発注_大TDataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_大T) Is Nothing) Then
                Me._table発注_大T.InitVars
            End If
        End If
        Me._table発注_中T = CType(MyBase.Tables("発注-中T"),_発注_中TDataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_中T) Is Nothing) Then
                Me._table発注_中T.InitVars
            End If
        End If
        Me._table発注_小T = CType(MyBase.Tables("発注-小T"),_発注_小TDataTable)
        If (initTable = true) Then
            If (Not (Me._table発注_小T) Is Nothing) Then
                Me._table発注_小T.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sekisan_H20DS_dta"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sekisan_H20DS_dta.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table区分テーブル = New 区分テーブルDataTable()
        MyBase.Tables.Add(Me.table区分テーブル)
        Me.table積算テーブル = New 積算テーブルDataTable()
        MyBase.Tables.Add(Me.table積算テーブル)
        Me.table工種 = New 工種DataTable()
        MyBase.Tables.Add(Me.table工種)
        Me.table工法 = New 工法DataTable()
        MyBase.Tables.Add(Me.table工法)
        Me.table地域コード1 = New 地域コード1DataTable()
        MyBase.Tables.Add(Me.table地域コード1)
        Me.table地域コード2 = New 地域コード2DataTable()
        MyBase.Tables.Add(Me.table地域コード2)
        Me.table発注機関コード = New 発注機関コードDataTable()
        MyBase.Tables.Add(Me.table発注機関コード)
        Me._table発注_小 = New _発注_小DataTable()
        MyBase.Tables.Add(Me._table発注_小)
        Me._table発注_大 = New _発注_大DataTable()
        MyBase.Tables.Add(Me._table発注_大)
        Me._table発注_中 = New _発注_中DataTable()
        MyBase.Tables.Add(Me._table発注_中)
        Me.table業務キーワード = New 業務キーワードDataTable()
        MyBase.Tables.Add(Me.table業務キーワード)
        Me.table業務分野コード = New 業務分野コードDataTable()
        MyBase.Tables.Add(Me.table業務分野コード)
        Me.table水系路線名称 = New 水系路線名称DataTable()
        MyBase.Tables.Add(Me.table水系路線名称)
        Me._table水系_区分 = New _水系_区分DataTable()
        MyBase.Tables.Add(Me._table水系_区分)
        Me._table水系_種別 = New _水系_種別DataTable()
        MyBase.Tables.Add(Me._table水系_種別)
        Me._table業務キー_分類 = New _業務キー_分類DataTable()
        MyBase.Tables.Add(Me._table業務キー_分類)
        Me._table業務コード1_部門 = New _業務コード1_部門DataTable()
        MyBase.Tables.Add(Me._table業務コード1_部門)
        Me._table業務コード2_詳細部門 = New _業務コード2_詳細部門DataTable()
        MyBase.Tables.Add(Me._table業務コード2_詳細部門)
        Me._table業務コード3_業務段階 = New _業務コード3_業務段階DataTable()
        MyBase.Tables.Add(Me._table業務コード3_業務段階)
        Me._table業務コード4_業務内容 = New _業務コード4_業務内容DataTable()
        MyBase.Tables.Add(Me._table業務コード4_業務内容)
        Me.table発注機関コードT = New 発注機関コードTDataTable()
        MyBase.Tables.Add(Me.table発注機関コードT)
        Me._table発注_大T = New _発注_大TDataTable()
        MyBase.Tables.Add(Me._table発注_大T)
        Me._table発注_中T = New _発注_中TDataTable()
        MyBase.Tables.Add(Me._table発注_中T)
        Me._table発注_小T = New _発注_小TDataTable()
        MyBase.Tables.Add(Me._table発注_小T)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize区分テーブル() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize積算テーブル() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize工種() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize工法() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize地域コード1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize地域コード2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize発注機関コード() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_小() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_大() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_中() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize業務キーワード() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize業務分野コード() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize水系路線名称() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_水系_区分() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_水系_種別() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_業務キー_分類() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_業務コード1_部門() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_業務コード2_詳細部門() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_業務コード3_業務段階() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_業務コード4_業務内容() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize発注機関コードT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_大T() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_中T() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_発注_小T() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As sekisan_H20DS_dta = New sekisan_H20DS_dta()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 区分テーブルDataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分テーブルRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private column区分 As Global.System.Data.DataColumn
        
        Private column区分ふりがな As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "区分テーブル"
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
        Public ReadOnly Property 区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 区分ふりがなColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column区分ふりがな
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 区分テーブルRow
            Get
                Return CType(Me.Rows(index),区分テーブルRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 区分テーブルRowChanging As 区分テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 区分テーブルRowChanged As 区分テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 区分テーブルRowDeleting As 区分テーブルRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event 区分テーブルRowDeleted As 区分テーブルRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Add区分テーブルRow(ByVal row As 区分テーブルRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Add区分テーブルRow(ByVal 区分 As String, ByVal 区分ふりがな As String) As 区分テーブルRow
            Dim row0 As 区分テーブルRow = CType(Me.NewRow,区分テーブルRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, 区分, 区分ふりがな}
            row0.ItemArray = columnValuesArray
            Me.Rows.Add(row0)
            Return row0
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As 区分テーブルRow
            Return CType(Me.Rows.Find(New Object() {ID}),区分テーブルRow)
        End Function
        
    End Class
    
End Class
