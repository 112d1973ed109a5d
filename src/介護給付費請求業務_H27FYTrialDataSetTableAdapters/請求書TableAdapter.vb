' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 請求書,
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
    Partial Public Class 請求書TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Links the 請求書 table of an OLE DB database to its typed DataTable. Fill loads every row
        ''' with a single SELECT, and the Update overloads write new rows through a positional
        ''' INSERT. The adapter is built the first time Adapter is read, and building it reads
        ''' Connection, which builds the connection from the application settings if none was
        ''' assigned. Assigning Connection rebinds both commands. ClearBeforeFill controls whether
        ''' Fill discards the rows already in the table.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' By default Fill replaces the table's contents instead of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' InitAdapter runs at most once per instance, on the first use of Fill, Update or
                ' this property.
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
                ' The default connection is created here only when no connection has been assigned
                ' first.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is set before Adapter is touched. An adapter built during this setter
                ' therefore binds to the new connection, not to one built from the settings.
                Me._connection = value
                ' These are the only two commands this class creates, so rebinding them moves all
                ' database traffic to the new connection.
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
            ' There is no UpdateCommand or DeleteCommand, so Update can write only rows whose
            ' state is Added. A modified or deleted row makes DataAdapter.Update throw an
            ' InvalidOperationException.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The column 単位数・点数 is bracketed here because of its middle dot. The INSERT below
            ' quotes every name with backquotes instead, and both forms delimit identifiers. The
            ' query has no filter, so every Fill reads every row.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, ファイル名, 作成日付, サービス提供年月, 法別, 件数, [単位数・点数], 費用合計, 保険請求額, 公費請求額, 利用者負担額, 件数1, 延べ日数, 金額, 標準負"& _ 
                "担額, 食事公費請求額, 食事保険請求額 FROM 請求書"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' There are 17 columns and 17 ? markers, bound by position to the 17 parameters added
            ' below in the same order.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `請求書` (`整理番号`, `ファイル名`, `作成日付`, `サービス提供年月`, `法別`, `件数`, `単位数・点数`, `費用合計`, `保険請求額`, `公費請求"& _ 
                "額`, `利用者負担額`, `件数1`, `延べ日数`, `金額`, `標準負担額`, `食事公費請求額`, `食事保険請求額`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Unlike the parameters of the 緊急時施設療養情報 adapter, these are typed per column. Most are
            ' Integer, ファイル名 and サービス提供年月 are WChar, and 作成日付 is Date.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ファイル名", Global.System.Data.OleDb.OleDbType.WChar, 0, "ファイル名"))
            ' 作成日付 is sent as a Date parameter, so the row's column must hold a value the provider
            ' can read as a date.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("作成日付", Global.System.Data.OleDb.OleDbType.[Date], 0, "作成日付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("法別", Global.System.Data.OleDb.OleDbType.[Integer], 0, "法別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "件数"))
            ' The parameter name and source column keep the middle dot exactly as written in the
            ' INSERT, and the value is read from the row column with the same name.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数・点数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "単位数・点数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("件数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "件数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("延べ日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "延べ日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("金額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "金額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("標準負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "標準負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "食事公費請求額"))
            ' This is the 17th parameter and matches the last column, 食事保険請求額. Adding a column
            ' means adding a parameter in the same position.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事保険請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "食事保険請求額"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string is read from the application settings once, when the first
            ' connection is created.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.請求書DataTable) As Integer
            ' Example: with 10 rows loaded and 4 returned by the query, a clearing Fill leaves 4
            ' rows. A non-clearing Fill on a table without a primary key leaves 14.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The returned count covers the rows added or refreshed by this call only.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.請求書DataTable) As Integer
            ' Each Added row runs the INSERT once. The result is the number of rows written, which
            ' is 0 when the table has no new rows.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The name 請求書 must match the name of the DataSet's table. If it does not,
            ' DataAdapter.Update throws an InvalidOperationException because it cannot find the
            ' table.
            Return Me.Adapter.Update(dataSet, "請求書")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are used as given, in array order. An empty array returns 0 without running
            ' any command.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
