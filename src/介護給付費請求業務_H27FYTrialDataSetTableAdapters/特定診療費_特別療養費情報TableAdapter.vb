' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 特定診療費・特別療養費情報,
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
    Partial Public Class 特定診療費_特別療養費情報TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on the first read of Adapter rather than in the constructor. A new instance
        ''' therefore opens nothing and reads no settings until Fill or Update runs. From then on,
        ''' the same adapter and its SELECT and INSERT commands serve every call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Holds the one connection that both commands share. It stays Nothing until the Connection
        ''' getter or setter first runs. DbDataAdapter opens it around each Fill or Update when it
        ''' is closed at call time, then closes it again.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' A Boolean field starts as False, so it is the constructor's assignment that makes
        ''' clearing the default.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True, so each Fill replaces what the table holds unless a caller
        ''' turns it off after construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read calls InitAdapter, which reads Connection in turn. Touching Adapter can
        ''' therefore also create the connection from the settings string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter creates the connection on demand from the application settings. The setter
        ''' swaps in another connection and points the existing commands at it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field must be set before Adapter is touched. If the adapter does not exist
                ' yet, InitAdapter runs next and reads Me.Connection, which now returns value. For
                ' example, a fresh instance given a connection here builds both commands already
                ' bound to it and never reads the settings string.
                Me._connection = value
                ' Only the SELECT and INSERT commands exist, so these two checks reach every
                ' command this adapter owns. A command built earlier would otherwise keep the
                ' connection it was created with.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' When True, Fill empties the table first. When False, fetched rows are merged into what
        ''' the table already holds.
        ''' </summary>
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
        
        ''' <summary>
        ''' Builds the adapter with a SELECT over the whole table and a positional INSERT. No
        ''' UpdateCommand or DeleteCommand is set, so only rows in the Added state have a command to
        ''' carry them to the database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' There is no WHERE clause, so Fill loads every row of the table. The 23 columns
            ' listed here are matched by name to the DataTable's columns.
            Me._adapter.SelectCommand.CommandText = "SELECT 交換情報識別番号, レコード種別コード, サービス提供年月日, 事業所番号, 証記載保険者番号, 被保険者番号, 特定診療費情報レコード順次番号, 傷病名, 識別番号, 単位数, 保険回"& _ 
                "数, 保険サービス単位数, 保険合計単位数, 公費1回数, 公費1サービス単位数, 公費1合計単位数, 公費2回数, 公費2サービス単位数, 公費2合計単位数, 公費3回数, 公費3サービス単位数, "& _ 
                "公費3合計単位数, 摘要 FROM [特定診療費・特別療養費情報]"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OleDb binds each ? by position, not by parameter name. The 23 parameters added below
            ' must therefore stay in the same order as these 23 column names. Adding or moving a
            ' column means changing the column list, the placeholders and the Parameters.Add calls
            ' together.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `特定診療費・特別療養費情報` (`交換情報識別番号`, `レコード種別コード`, `サービス提供年月日`, `事業所番号`, `証記載保険者番号`, `被保険者番号`, `特"& _ 
                "定診療費情報レコード順次番号`, `傷病名`, `識別番号`, `単位数`, `保険回数`, `保険サービス単位数`, `保険合計単位数`, `公費1回数`, `公費1サービス単位数`, `公費1合計"& _ 
                "単位数`, `公費2回数`, `公費2サービス単位数`, `公費2合計単位数`, `公費3回数`, `公費3サービス単位数`, `公費3合計単位数`, `摘要`) VALUES (?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter is Unicode text with size 0, so its size is taken from the value
            ' being sent. The last argument names the DataTable column whose value is copied in
            ' for each row that Update writes.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("交換情報識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "交換情報識別番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("レコード種別コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "レコード種別コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("証記載保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "証記載保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療費情報レコード順次番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定診療費情報レコード順次番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("傷病名", Global.System.Data.OleDb.OleDbType.WChar, 0, "傷病名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号"))
            ' Count and unit columns such as this one are also bound as WChar, so their DataTable
            ' values go to the database as text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険合計単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1合計単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2合計単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3回数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3合計単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3合計単位数"))
            ' This is the 23rd parameter and must stay last, matching the final ? and the last
            ' column name 摘要.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要"))
        End Sub
        
        ''' <summary>
        ''' Creates the connection from the setting 介護給付費請求業務_H27FYTrialConnectionString without
        ''' opening it. The other adapters shown read the same setting, but each builds its own
        ''' connection object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Returns the number of rows the adapter added or refreshed. For example, a DataTable
        ''' holding 5 rows, filled from a database table of 3 rows, ends with 3 rows and returns 3
        ''' when ClearBeforeFill is True. With ClearBeforeFill False and no primary key on the
        ''' DataTable, the 3 rows are appended and 8 remain.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報DataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Passes the table's changed rows to the adapter and returns how many were written. Since
        ''' only an InsertCommand exists, added rows are the ones that can be saved.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Looks up the data set's table named 特定診療費・特別療養費情報, which has the middle dot, not the
        ''' underscore of the DataTable class name. DbDataAdapter.Update throws if the data set
        ''' holds no table of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "特定診療費・特別療養費情報")
        End Function
        
        ''' <summary>
        ''' Writes only the given rows. Each row's table must have every source column named by the
        ''' INSERT parameters, or the values cannot be copied in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
