' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 様式第一,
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
    Partial Public Class 様式第一TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Reads all rows of 様式第一 into the typed 様式第一DataTable and inserts new rows through OLE DB,
        ''' using a single adapter whose only commands are a SELECT and an INSERT. Nothing is built
        ''' in the constructor: the first read of Adapter runs InitAdapter, which reads Connection,
        ''' which in turn runs InitConnection with the connection string from the application
        ''' settings. Fill clears the target table when ClearBeforeFill is True and then runs the
        ''' SELECT; the three Update overloads pass a table, a DataSet or loose rows to the same
        ''' adapter. The adapter field is WithEvents, so its events can be handled with Handles in
        ''' this partial class.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by the SELECT and INSERT commands; it is Nothing until Connection is first read
        ''' or set, and it is never opened by this class itself.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Backs ClearBeforeFill; the constructor sets it to True and only Fill reads it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' Neither the adapter nor the connection is created here, so constructing the
            ' component touches neither the settings nor the database.
            MyBase.New
            ' The True default makes each Fill replace, rather than add to, the rows already in
            ' the table.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The adapter is created once per instance; every later access, including those
                ' from the Connection setter and the Update overloads, reuses it with its two
                ' commands.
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
                ' Because creation waits for the first read, a connection assigned through the
                ' setter before first use replaces the settings-based one entirely.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Storing the field first matters: if no adapter exists yet, the Adapter read
                ' below runs InitAdapter, whose Me.Connection returns this new value and binds
                ' both commands to it, so no default connection is built from the settings.
                Me._connection = value
                ' When the adapter already exists, each command keeps its own reference to the old
                ' connection and must be repointed; only the SELECT and INSERT commands are ever
                ' set, so these two checks cover every command.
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
                ' A change takes effect on the next Fill; rows already in a table are left as they
                ' are.
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' No UpdateCommand or DeleteCommand is created, so only rows in Added state can be
            ' saved; the base DbDataAdapter.Update raises InvalidOperationException when it meets
            ' a Modified or Deleted row.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' There is no WHERE clause, so each Fill returns the whole table; the result columns
            ' are matched to the DataTable by name, so their order here need not follow the INSERT
            ' list.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, 事業者番号, 請求事業所名称, 請求事業所郵便番号, 請求事業所所在地, 請求事業所連絡先, 実施年月, 保険請求件数合計, 保険請求単位数合計, 保険請求費用合計, 保険請"& _ 
                "求保険請求額合計, 保険請求公費請求額合計, 保険請求利用者負担合計, 居宅介護支援件数, 居宅介護支援単位数, 居宅介護支援費用合計, 居宅介護支援保険請求額, 居宅介護支援公費請求額, 居宅介護支"& _ 
                "援利用者負担, 居宅サービス施設サービス件数, 居宅サービス施設サービス単位数, 居宅サービス施設サービス費用合計, 居宅サービス施設サービス保険請求額, 居宅サービス施設サービス公費請求額, 居宅サ"& _ 
                "ービス施設サービス利用者負担, 生保居宅施設サービス件数, 生保居宅施設サービス単位数, 生保居宅施設サービス費用合計, 生保居宅施設サービス公費請求額, 生保居宅介護支援件数, 生保居宅介護支援単位"& _ 
                "数, 生保居宅介護支援費用合計, 生保居宅介護支援公費請求額, 感染症件数, 感染症単位数, 感染症費用合計, 感染症公費請求額, 障自通院医療件数, 障自通院医療単位数, 障自通院医療費用合計, 障"& _ 
                "自通院医療公費請求額, 障自更正医療件数, 障自更正医療単位数, 障自更正医療費用合計, 障自更正医療公費請求額, 原爆一般件数, 原爆一般単位数, 原爆一般費用合計, 原爆一般公費請求額, 特定疾患"& _ 
                "件数, 特定疾患単位数, 特定疾患費用合計, 特定疾患公費請求額, 被爆者助成件数, 被爆者助成単位数, 被爆者助成費用合計, 被爆者助成公費請求額, 被爆体験者件数, 被爆体験者単位数, 被爆体験者"& _ 
                "費用合計, 被爆体験者公費請求額, 有機ヒ素緊急措置件数, 有機ヒ素緊急措置単位数, 有機ヒ素緊急措置費用合計, 有機ヒ素緊急措置公費請求額, 水俣病総合対策メチル水銀件数, 水俣病総合対策メチル水銀"& _ 
                "単位数, 水俣病総合対策メチル水銀費用合計, 水俣病総合対策メチル水銀公費請求額, 石綿救済措置件数, 石綿救済措置単位数, 石綿救済措置費用合計, 石綿救済措置公費請求額, 障害者支援措置件数, 障"& _ 
                "害者支援措置単位数, 障害者支援措置費用合計, 障害者支援措置公費請求額, 中国残留邦人等件数, 中国残留邦人等単位数, 中国残留邦人等費用合計, 中国残留邦人等公費請求額, 公費請求公費請求額合計 "& _ 
                "FROM 様式第一"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            ' The INSERT is bound to the same connection object as the SELECT; a later assignment
            ' to Connection rebinds both.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The ? placeholders are bound purely by position, so the Parameters.Add calls that
            ' follow must list the columns in exactly this order; adding or dropping a column
            ' means editing the column list, the placeholder list and the parameter list together.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `様式第一` (`整理番号`, `事業者番号`, `請求事業所名称`, `請求事業所郵便番号`, `請求事業所所在地`, `請求事業所連絡先`, `実施年月`, `保険請求件数"& _ 
                "合計`, `保険請求単位数合計`, `保険請求費用合計`, `保険請求保険請求額合計`, `保険請求公費請求額合計`, `保険請求利用者負担合計`, `居宅介護支援件数`, `居宅介護支援単位数`, "& _ 
                "`居宅介護支援費用合計`, `居宅介護支援保険請求額`, `居宅介護支援公費請求額`, `居宅介護支援利用者負担`, `居宅サービス施設サービス件数`, `居宅サービス施設サービス単位数`, `居宅サ"& _ 
                "ービス施設サービス費用合計`, `居宅サービス施設サービス保険請求額`, `居宅サービス施設サービス公費請求額`, `居宅サービス施設サービス利用者負担`, `生保居宅施設サービス件数`, `生保居宅"& _ 
                "施設サービス単位数`, `生保居宅施設サービス費用合計`, `生保居宅施設サービス公費請求額`, `生保居宅介護支援件数`, `生保居宅介護支援単位数`, `生保居宅介護支援費用合計`, `生保居宅介"& _ 
                "護支援公費請求額`, `感染症件数`, `感染症単位数`, `感染症費用合計`, `感染症公費請求額`, `障自通院医療件数`, `障自通院医療単位数`, `障自通院医療費用合計`, `障自通院医療公"& _ 
                "費請求額`, `障自更正医療件数`, `障自更正医療単位数`, `障自更正医療費用合計`, `障自更正医療公費請求額`, `原爆一般件数`, `原爆一般単位数`, `原爆一般費用合計`, `原爆一般公"& _ 
                "費請求額`, `特定疾患件数`, `特定疾患単位数`, `特定疾患費用合計`, `特定疾患公費請求額`, `被爆者助成件数`, `被爆者助成単位数`, `被爆者助成費用合計`, `被爆者助成公費請求額"& _ 
                "`, `被爆体験者件数`, `被爆体験者単位数`, `被爆体験者費用合計`, `被爆体験者公費請求額`, `有機ヒ素緊急措置件数`, `有機ヒ素緊急措置単位数`, `有機ヒ素緊急措置費用合計`, `有"& _ 
                "機ヒ素緊急措置公費請求額`, `水俣病総合対策メチル水銀件数`, `水俣病総合対策メチル水銀単位数`, `水俣病総合対策メチル水銀費用合計`, `水俣病総合対策メチル水銀公費請求額`, `石綿救済措置"& _ 
                "件数`, `石綿救済措置単位数`, `石綿救済措置費用合計`, `石綿救済措置公費請求額`, `障害者支援措置件数`, `障害者支援措置単位数`, `障害者支援措置費用合計`, `障害者支援措置公費請"& _ 
                "求額`, `中国残留邦人等件数`, `中国残留邦人等単位数`, `中国残留邦人等費用合計`, `中国残留邦人等公費請求額`, `公費請求公費請求額合計`) VALUES (?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter has size 0 and reads its value from the same-named column of the row
            ' being inserted; 整理番号 is the one Integer ahead of the text block, and a DBNull value
            ' is sent as NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            ' These six, from 事業者番号 through 実施年月, are the only WChar parameters, so their values
            ' are sent as Unicode text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業所郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業所郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業所所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業所所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業所連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業所連絡先"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            ' From 保険請求件数合計 to the end, every parameter is OleDbType.Integer, a 32-bit signed
            ' value; a row holding 3000000000, above the limit of 2147483647, cannot be converted,
            ' and Update raises an exception at that row unless ContinueUpdateOnError is set.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求件数合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求件数合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求単位数合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求単位数合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求保険請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求保険請求額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求公費請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求公費請求額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求利用者負担合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求利用者負担合計"))
            ' The 居宅介護支援 and 居宅サービス施設サービス groups each carry six values in this order: 件数, 単位数,
            ' 費用合計, 保険請求額, 公費請求額 and 利用者負担.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援保険請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援保険請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援利用者負担", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援利用者負担"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス保険請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス保険請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス施設サービス利用者負担", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス施設サービス利用者負担"))
            ' From here each group carries four values, 件数, 単位数, 費用合計 and 公費請求額, with no 保険請求額 or
            ' 利用者負担; fourteen such groups follow, from 生保居宅施設サービス to 中国残留邦人等.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅施設サービス件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅施設サービス件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅施設サービス単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅施設サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅施設サービス費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅施設サービス費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅施設サービス公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅施設サービス公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅介護支援件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅介護支援件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅介護支援単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅介護支援単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅介護支援費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅介護支援費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生保居宅介護支援公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生保居宅介護支援公費請求額"))
            ' Keeping each group contiguous and in column-list order matters because a swapped
            ' pair would silently put, for example, the 単位数 value into the 件数 column; both are
            ' Integer, so no error would surface.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("感染症件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "感染症件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("感染症単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "感染症単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("感染症費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "感染症費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("感染症公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "感染症公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自通院医療件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自通院医療件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自通院医療単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自通院医療単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自通院医療費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自通院医療費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自通院医療公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自通院医療公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自更正医療件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自更正医療件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自更正医療単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自更正医療単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自更正医療費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自更正医療費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障自更正医療公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障自更正医療公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("原爆一般件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "原爆一般件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("原爆一般単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "原爆一般単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("原爆一般費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "原爆一般費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("原爆一般公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "原爆一般公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定疾患件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定疾患件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定疾患単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定疾患単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定疾患費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定疾患費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定疾患公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定疾患公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆者助成件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆者助成件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆者助成単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆者助成単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆者助成費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆者助成費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆者助成公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆者助成公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆体験者件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆体験者件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆体験者単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆体験者単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆体験者費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆体験者費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被爆体験者公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "被爆体験者公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有機ヒ素緊急措置件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有機ヒ素緊急措置件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有機ヒ素緊急措置単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有機ヒ素緊急措置単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有機ヒ素緊急措置費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有機ヒ素緊急措置費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有機ヒ素緊急措置公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有機ヒ素緊急措置公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("水俣病総合対策メチル水銀件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "水俣病総合対策メチル水銀件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("水俣病総合対策メチル水銀単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "水俣病総合対策メチル水銀単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("水俣病総合対策メチル水銀費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "水俣病総合対策メチル水銀費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("水俣病総合対策メチル水銀公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "水俣病総合対策メチル水銀公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("石綿救済措置件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "石綿救済措置件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("石綿救済措置単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "石綿救済措置単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("石綿救済措置費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "石綿救済措置費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("石綿救済措置公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "石綿救済措置公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障害者支援措置件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障害者支援措置件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障害者支援措置単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障害者支援措置単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障害者支援措置費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障害者支援措置費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("障害者支援措置公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "障害者支援措置公費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中国残留邦人等件数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "中国残留邦人等件数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中国残留邦人等単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "中国残留邦人等単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中国残留邦人等費用合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "中国残留邦人等費用合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中国残留邦人等公費請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "中国残留邦人等公費請求額"))
            ' 公費請求公費請求額合計 is the 82nd parameter and must stay last, so that it matches the final
            ' placeholder.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求公費請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求公費請求額合計"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Each adapter instance gets its own connection object; two instances share one only
            ' if it is assigned to both through the Connection setter.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The setting is read at the moment the connection is created, so a later change to it
            ' reaches only instances whose connection has not yet been built.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第一DataTable) As Integer
            ' With ClearBeforeFill False, fetched rows are appended, or merged into existing rows
            ' by primary key if the typed table defines one; passing Nothing raises an exception.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards; the
            ' return value is the number of rows added or refreshed, for example 0 for an empty
            ' 様式第一 table.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第一DataTable) As Integer
            ' Saves each Added row through the INSERT and returns the count saved; each inserted
            ' row is then accepted, so repeating the call with no new rows returns 0.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The string 様式第一 names the source table, which is looked up through the adapter's
            ' table mappings; if the DataSet holds no table by that name, the base Update raises
            ' InvalidOperationException.
            Return Me.Adapter.Update(dataSet, "様式第一")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are not checked to belong to 様式第一; each must have columns named like the
            ' parameters' source columns, and an empty array returns 0 without touching the
            ' database.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
