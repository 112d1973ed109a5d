' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 刻み数 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class 刻み数DataTable
        Inherits Global.System.Data.TypedTableBase(Of 刻み数Row)
        
        ''' <summary>
        ''' Defines the typed table 刻み数 with two columns, 提供時間 as String and きざみ数 as Integer, and
        ''' makes every row it creates a 刻み数Row. A new table builds and adds both columns itself
        ''' between BeginInit and EndInit. The table-copy constructor copies only settings and adds
        ''' no columns, so the two column fields stay Nothing until InitVars looks both names up in
        ''' Columns. The column properties just expose those fields and return Nothing until
        ''' InitClass or InitVars has run.
        ''' </summary>
        Private column提供時間 As Global.System.Data.DataColumn
        
        Private columnきざみ数 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "刻み数"
            ' InitClass runs between BeginInit and EndInit, so the table completes its
            ' initialization once, after both columns are in place.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only where the source table
            ' differs from its DataSet, so matching values keep following the DataSet; the source
            ' table must belong to a DataSet, because table.DataSet is read here.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so ja-JP against ja-JP counts as equal
            ' and the locale is not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, with no comparison against
            ' the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 提供時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column提供時間
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property きざみ数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnきざみ数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' The name indexer of Columns gives Nothing for an absent name, so a table lacking
            ' either column leaves that field Nothing instead of failing here.
            Me.column提供時間 = MyBase.Columns("提供時間")
            Me.columnきざみ数 = MyBase.Columns("きざみ数")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Each field is assigned before its column is added, so the field and the table's
            ' column are one and the same object; a Nothing expression makes a stored rather than
            ' computed column.
            Me.column提供時間 = New Global.System.Data.DataColumn("提供時間", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column提供時間)
            Me.columnきざみ数 = New Global.System.Data.DataColumn("きざみ数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnきざみ数)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base table calls this whenever it builds a row, which is how every row of this
            ' table becomes a 刻み数Row.
            Return New 刻み数Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Gives the base table the row type, matching the class NewRowFromBuilder constructs.
            Return GetType(刻み数Row)
        End Function
        
    End Class
    
End Class
