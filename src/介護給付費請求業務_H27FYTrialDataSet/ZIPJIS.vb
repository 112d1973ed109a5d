' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table ZIPJIS that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    Partial Public Class ZIPJISDataTable
        
        ''' <summary>
        ''' Copies the name and table-level settings of an existing table, but not its columns, so
        ''' the column fields are filled later by InitVars. The given table must belong to a
        ''' DataSet, since each comparison below reads table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are set only when they differ from the
            ' DataSet's values, so equal values are left to be inherited from the DataSet. The
            ' locale check compares culture names as strings.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are taken over as they are, with no comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Looks up each of the fourteen columns by name in the existing collection and stores it
        ''' in its field. A name not found there leaves that field Nothing without raising an error,
        ''' so these names must stay identical to those used in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnYUBIN = MyBase.Columns("YUBIN")
            Me.columnYUBINOLD = MyBase.Columns("YUBINOLD")
            Me.columnADD1 = MyBase.Columns("ADD1")
            Me.columnADD2 = MyBase.Columns("ADD2")
            Me.columnCODE1 = MyBase.Columns("CODE1")
            Me.columnKANA1 = MyBase.Columns("KANA1")
            Me.columnKANA2 = MyBase.Columns("KANA2")
            Me.columnKANA3 = MyBase.Columns("KANA3")
            Me.columnKANA4 = MyBase.Columns("KANA4")
            Me.columnSIGAI = MyBase.Columns("SIGAI")
            Me.columnSAGAWA = MyBase.Columns("SAGAWA")
            Me.columnPERICAN = MyBase.Columns("PERICAN")
            Me.columnMEITETU = MyBase.Columns("MEITETU")
            Me.columnCODE2 = MyBase.Columns("CODE2")
        End Sub
        
        ''' <summary>
        ''' Creates fourteen String columns with no expression, mapped as XML elements, and adds
        ''' each one right after building it. The order of these adds sets the ordinals, from YUBIN
        ''' at 0 to CODE2 at 13.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' YUBIN and YUBINOLD are plain strings with no length limit set, so the table itself
            ' enforces no length or format rule on them.
            Me.columnYUBIN = New Global.System.Data.DataColumn("YUBIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUBIN)
            Me.columnYUBINOLD = New Global.System.Data.DataColumn("YUBINOLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUBINOLD)
            Me.columnADD1 = New Global.System.Data.DataColumn("ADD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADD1)
            Me.columnADD2 = New Global.System.Data.DataColumn("ADD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADD2)
            Me.columnCODE1 = New Global.System.Data.DataColumn("CODE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE1)
            Me.columnKANA1 = New Global.System.Data.DataColumn("KANA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANA1)
            Me.columnKANA2 = New Global.System.Data.DataColumn("KANA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANA2)
            Me.columnKANA3 = New Global.System.Data.DataColumn("KANA3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANA3)
            Me.columnKANA4 = New Global.System.Data.DataColumn("KANA4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANA4)
            Me.columnSIGAI = New Global.System.Data.DataColumn("SIGAI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIGAI)
            Me.columnSAGAWA = New Global.System.Data.DataColumn("SAGAWA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAGAWA)
            Me.columnPERICAN = New Global.System.Data.DataColumn("PERICAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERICAN)
            Me.columnMEITETU = New Global.System.Data.DataColumn("MEITETU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEITETU)
            Me.columnCODE2 = New Global.System.Data.DataColumn("CODE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE2)
        End Sub
        
        ''' <summary>
        ''' Called by the base table for each new row, so every row in this table is a ZIPJISRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ZIPJISRow(builder)
        End Function
        
        ''' <summary>
        ''' Must return the same class that NewRowFromBuilder creates, so typed row arrays built by
        ''' the base table hold matching rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ZIPJISRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ZIPJISRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Holds the owning table in its typed form, so the row can reach ZIPJISDataTable members
        ''' without a cast at each use.
        ''' </summary>
        Private tableZIPJIS As ZIPJISDataTable
        
        ''' <summary>
        ''' Reached from NewRowFromBuilder with the builder that the table supplies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds when the builder belongs to a ZIPJISDataTable. A row whose table
            ' is of another type would raise an InvalidCastException here.
            Me.tableZIPJIS = CType(Me.Table,ZIPJISDataTable)
        End Sub
        
    End Class
    
End Class
