' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例,
' in the style of the generated TableAdapter pieces beside this file.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built lazily by the Adapter getter. WithEvents allows Handles clauses in this class to
        ''' receive the adapter's row events.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' The single connection used by both commands. The Connection setter keeps the commands in
        ''' step with it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' This decides whether Fill discards existing rows first. The constructor sets it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Assigning through the property makes True the default. Without this line, the
            ' Boolean field would leave it False and Fill would append.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' InitAdapter runs at most once per instance here, because it stores the new
                ' adapter in _adapter before returning.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A connection is built from settings only when nothing has been assigned.
                ' Assigning Connection before first use therefore avoids reading the setting.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored first because the Adapter read below can trigger
                ' InitAdapter, and InitAdapter copies Connection into the new commands. The
                ' commands thus get value, not a connection made from settings.
                Me._connection = value
                ' A freshly built adapter always has both commands, so these checks matter only if
                ' the commands are removed elsewhere.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Only a select and an insert command are set up. Modified or Deleted rows passed to
            ' Update make it throw, so changes to existing rows cannot be saved through this
            ' adapter.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' This table has no ID column. Its select returns 19 columns, including 施設所在保険者番号 just
            ' before 摘要, and is unfiltered, so Fill reads every row.
            Me._adapter.SelectCommand.CommandText = "SELECT 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, サービス種類コード, サービス項目コード, 単位数, 日数_回数, 公費1"& _ 
                "対象日数_回数, 公費2対象日数_回数, 公費3対象日数_回数, サービス単位数, 公費1対象サービス単位数, 公費2対象サービス単位数, 公費3対象サービス単位数, 施設所在保険者番号, 摘要 FR"& _ 
                "OM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The insert names the same 19 columns in the same order as the select, so every
            ' column a Fill brings in is written back for a new row. The 19 question marks are
            ' bound by position.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例` (`交換情報識別番号`, `レコード種別コード`, `サービス提供年月`, `事業所番号`, "& _ 
                "`証記載保険者番号`, `被保険者番号`, `サービス種類コード`, `サービス項目コード`, `単位数`, `日数_回数`, `公費1対象日数_回数`, `公費2対象日数_回数`, `公費3対象日数"& _ 
                "_回数`, `サービス単位数`, `公費1対象サービス単位数`, `公費2対象サービス単位数`, `公費3対象サービス単位数`, `施設所在保険者番号`, `摘要`) VALUES (?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameter order must match the column list above. OleDb ignores the parameter name
            ' when binding ? placeholders, and the fourth argument names the DataRow column that
            ' supplies the value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("交換情報識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "交換情報識別番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("レコード種別コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "レコード種別コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("証記載保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "証記載保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス種類コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス項目コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス項目コード"))
            ' Numeric-looking columns are bound as WChar too, so the value reaches the provider as
            ' Unicode text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数_回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "日数_回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1対象日数_回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1対象日数_回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2対象日数_回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2対象日数_回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3対象日数_回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3対象日数_回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1対象サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1対象サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2対象サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2対象サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3対象サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3対象サービス単位数"))
            ' This is the 18th parameter, matching 施設所在保険者番号 as the 18th column. Adding a column
            ' means inserting a parameter at the same position.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("施設所在保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "施設所在保険者番号"))
            ' This is the 19th and last parameter. Columns, placeholders and parameters number 19
            ' each and must stay equal.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is created closed. The DataAdapter opens and closes it around each
            ' Fill or Update when it is not already open.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The same setting is read by the other table adapter in this namespace, so both
            ' connect to the same data source unless Connection is reassigned.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable) As Integer
            ' When ClearBeforeFill is False, new rows are appended. Without a primary key on the
            ' table, filling twice leaves each row in it twice.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' This returns the count of rows added or refreshed in dataTable, for example 3 when
            ' the table holds three rows and was cleared first.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable) As Integer
            ' Only Added rows are inserted. After success their state becomes Unchanged, so
            ' calling Update again writes nothing more.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The name must equal the DataSet's table name. A mismatch makes Update throw rather
            ' than silently write nothing.
            Return Me.Adapter.Update(dataSet, "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are processed in the given order, and an empty array returns 0. Rows from a
            ' table without these columns fail when a parameter looks up its source column.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
