' The typed DataSet of the service-code database (介護給付費単位数等サービスコード_H27FYRev.mdb) as the form
' 介護報酬単価の保守 uses it: the 訪問介護 table that its 訪問介護BindingSource names as DataMember, and the
' 訪問介護TableAdapter it creates. The form fills its grid through its own OleDbDataAdapter.
Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("介護給付費単位数等サービスコード_H27FYRevDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class 介護給付費単位数等サービスコード_H27FYRevDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The DataSet's only table, created once in InitClass and added to Tables, so Tables("訪問介護")
    ''' is this same object.
    ''' </summary>
    Private table訪問介護 As 訪問介護DataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so the name, schema settings and table are
        ' applied as one initialization.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "介護給付費単位数等サービスコード_H27FYRevDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/介護給付費単位数等サービスコード_H27FYRevDataSet.xsd"
        ' No key or unique constraint is defined on the table, so two rows with the same サービスコード
        ' are accepted here even with this set to true.
        Me.EnforceConstraints = true
        ' IncludeSchema writes the full schema along with the data when the DataSet is serialized.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table訪問介護 = New 訪問介護DataTable()
        MyBase.Tables.Add(Me.table訪問介護)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class 訪問介護DataTable
        Inherits Global.System.Data.TypedTableBase(Of 訪問介護Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is set before the columns are added and must equal both the database table
            ' and the BindingSource DataMember.
            Me.TableName = "訪問介護"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Same six columns, in the same order, as the INSERT in 新規.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("サービスコード", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("サービス内容略称", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("算定項目", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            ' The only Integer column; a text value such as "\1000" would fail conversion here, so
            ' the leading "\" added by the grid click has to be removed first, as 新規 does.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("合成単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("算定単位", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("介護の種類", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes NewRow and Fill create 訪問介護Row objects instead of plain DataRow.
            Return New 訪問介護Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Must report the same type that NewRowFromBuilder creates.
            Return GetType(訪問介護Row)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 訪問介護Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Friend, so rows are made through the table's builder, not by callers outside the
            ' assembly.
            MyBase.New(rb)
        End Sub
    End Class
End Class

Namespace 介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters
    
    '''<summary>
    '''TableAdapter of table 訪問介護. The form only sets ClearBeforeFill; it fills its grid by its own adapter.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 訪問介護TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' False until the constructor sets it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to True; in this class the flag is only stored and returned.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
    End Class
End Namespace
