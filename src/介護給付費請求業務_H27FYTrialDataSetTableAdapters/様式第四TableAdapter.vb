' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 様式第四,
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
    Partial Public Class 様式第四TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the OleDb adapter, created lazily by the Adapter property, that carries the SELECT
        ''' and INSERT commands; WithEvents allows its events such as RowUpdated to be handled with
        ''' a Handles clause in this class.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Connection shared by both commands, created on first access from the application
        ''' settings string unless a caller assigns one first through the Connection property.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Decides whether Fill empties the target table first; it backs the public ClearBeforeFill
        ''' property and is set to True by the constructor.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' A new adapter starts in replace mode, so by default each Fill call leaves the table
            ' holding only what the latest SELECT returned and not that result added to older
            ' rows.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Builds the adapter and both commands on first use only; later reads return the
                ' same instance, so command changes made by a caller persist across calls.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                ' After the first call this never returns Nothing, so callers such as Fill and
                ' Update can dereference it directly.
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' Creates the connection only if nobody has set one; a connection assigned through
                ' the setter before first use replaces the settings-based default completely.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field must be assigned before Me.Adapter is touched below, because reading
                ' Adapter may run InitAdapter, which reads Me.Connection and should see this new
                ' value rather than build a default one.
                Me._connection = value
                ' Only the SELECT and INSERT commands exist on this adapter, so they are the only
                ' ones redirected; a command the adapter does not yet have is skipped by the
                ' Nothing check.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                ' Keeps inserts on the same connection as reads, so a transaction or database file
                ' chosen by the caller applies to both Fill and Update.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                ' Read by Fill on every call, so changing it between calls switches between
                ' replacing and appending without rebuilding anything.
                Return Me._clearBeforeFill
            End Get
            Set
                ' With False, Fill keeps existing rows; the standard DataAdapter then merges
                ' fetched rows into existing ones by primary key when the table has one, and
                ' otherwise appends them, so duplicates can appear.
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Runs once, from the Adapter getter; only SelectCommand and InsertCommand are set, so
            ' the adapter has no UpdateCommand or DeleteCommand.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection here may itself run InitConnection, so building the adapter
            ' also settles which connection is used if none was set before.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' Reads every row of 様式第四 with no WHERE clause; Fill maps each result column to the
            ' DataTable column of the same name, so renaming a database column requires matching
            ' changes to this list, the INSERT list and the typed table.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別,"& _ 
                " 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 居宅"& _ 
                "サービス計画, 居宅サービス計画事業所番号, 居宅サービス計画事業所名称, 入所年月日, 退所年月日, 短期入所実日数, サービス単位数合計, 公費対象単位数合計, 緊急時傷病名1, 緊急時傷病名2,"& _ 
                " 緊急時傷病名3, 緊急治療開始年月日1, 緊急治療開始年月日2, 緊急治療開始年月日3, 緊急時治療管理単位数計, 緊急時治療管理単位数, 緊急時治療管理日, リハビリテーション, 処置, 手術, "& _ 
                "麻酔, 放射線治療, 合計, 往診日数, 往診医療機関名, 通院日数, 通院医療機関名, 摘要, 計画単位数, 限度額管理対象単位数, 限度額管理対象外単位数, 給付単位数保険分, 給付単位数公費分,"& _ 
                " 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 請求額, 単位数単価, 保険請求額保険分, 保険請求額公費分, 利用者負担額保険分, 利用者負担額公費分, 保険分特定治療給付単位数, "& _ 
                "保険分特定治療給付率, 保険分特定治療請求額, 保険分特定治療利用者負担額, 公費分特定治療給付単位数, 公費分特定治療給付率, 公費分特定治療請求額, 公費分特定治療利用者負担額, サービス内容1,"& _ 
                " サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度"& _ 
                "額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数"& _ 
                "11, 公費日数12, 公費日数13, 公費日数14, 公費日数21, 公費日数22, 公費日数23, 公費日数24, 公費日数31, 公費日数32, 公費日数33, 公費日数34, 公費分11, 公"& _ 
                "費分12, 公費分13, 公費分14, 公費分21, 公費分22, 公費分23, 公費分24, 公費分31, 公費分32, 公費分33, 公費分34, 利用者負担額1, 利用者負担額2, 利用者負担額"& _ 
                "3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 給付, 枚中, 枚目 FROM 様式第四"
            ' Plain SQL text rather than a stored procedure or table name, so the provider runs
            ' the string above exactly as written.
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            ' The adapter runs this command once for each row in the Added state during Update,
            ' taking values from that row's current version.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Uses the same connection object as the SELECT command, resolved through the
            ' Connection property.
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Column names are quoted with backticks, so the provider must accept that form; the
            ' values are positional question marks, which OleDb binds strictly in the order of the
            ' Parameters collection, never by name.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `様式第四` (`整理番号`, `公費1負担者番号`, `公費1受給者番号`, `公費2負担者番号`, `公費2受給者番号`, `公費3負担者番号`, `公費3受給者番号`, "& _ 
                "`被保険者番号`, `フリガナ`, `氏名`, `生年月日`, `性別`, `要介護状態区分`, `認定有効期間開始`, `認定有効期間終了`, `実施年月`, `保険者番号`, `請求事業者事業所番"& _ 
                "号`, `請求事業者事業所名称`, `請求事業者郵便番号`, `請求事業者所在地`, `請求事業者連絡先`, `居宅サービス計画`, `居宅サービス計画事業所番号`, `居宅サービス計画事業所名称`,"& _ 
                " `入所年月日`, `退所年月日`, `短期入所実日数`, `サービス単位数合計`, `公費対象単位数合計`, `緊急時傷病名1`, `緊急時傷病名2`, `緊急時傷病名3`, `緊急治療開始年月日1"& _ 
                "`, `緊急治療開始年月日2`, `緊急治療開始年月日3`, `緊急時治療管理単位数計`, `緊急時治療管理単位数`, `緊急時治療管理日`, `リハビリテーション`, `処置`, `手術`, `麻酔"& _ 
                "`, `放射線治療`, `合計`, `往診日数`, `往診医療機関名`, `通院日数`, `通院医療機関名`, `摘要`, `計画単位数`, `限度額管理対象単位数`, `限度額管理対象外単位数`, "& _ 
                "`給付単位数保険分`, `給付単位数公費分`, `保険給付率`, `公費1給付率`, `公費2給付率`, `公費3給付率`, `請求額`, `単位数単価`, `保険請求額保険分`, `保険請求額公費分"& _ 
                "`, `利用者負担額保険分`, `利用者負担額公費分`, `保険分特定治療給付単位数`, `保険分特定治療給付率`, `保険分特定治療請求額`, `保険分特定治療利用者負担額`, `公費分特定治療給付"& _ 
                "単位数`, `公費分特定治療給付率`, `公費分特定治療請求額`, `公費分特定治療利用者負担額`, `サービス内容1`, `サービス内容2`, `サービス内容3`, `サービス内容4`, `サービス"& _ 
                "コード1`, `サービスコード2`, `サービスコード3`, `サービスコード4`, `費用単価1`, `費用単価2`, `費用単価3`, `費用単価4`, `負担限度額1`, `負担限度額2`, `"& _ 
                "負担限度額3`, `負担限度額4`, `日数1`, `日数2`, `日数3`, `日数4`, `費用額1`, `費用額2`, `費用額3`, `費用額4`, `保険分1`, `保険分2`, `保険分3"& _ 
                "`, `保険分4`, `公費日数11`, `公費日数12`, `公費日数13`, `公費日数14`, `公費日数21`, `公費日数22`, `公費日数23`, `公費日数24`, `公費日数31`,"& _ 
                " `公費日数32`, `公費日数33`, `公費日数34`, `公費分11`, `公費分12`, `公費分13`, `公費分14`, `公費分21`, `公費分22`, `公費分23`, `公費分24"& _ 
                "`, `公費分31`, `公費分32`, `公費分33`, `公費分34`, `利用者負担額1`, `利用者負担額2`, `利用者負担額3`, `利用者負担額4`, `費用額合計`, `公費分合計`,"& _ 
                " `利用者負担額合計`, `保険分請求額`, `公費分請求額`, `公費分本人負担月額`, `給付`, `枚中`, `枚目`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Marks the INSERT string as literal SQL, matching the SELECT command.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' The parameters added from here to the end of InitAdapter, 138 of them, must stay in
            ' the same order as the columns listed in the INSERT text, because OleDb binds the
            ' question marks by position; inserting or removing one here without the same change
            ' in the SQL shifts every later value into the wrong column. The fourth argument names
            ' the DataTable column that Update reads for each row, and size 0 lets the provider
            ' infer the size from the value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費1負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費1受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3受給者番号"))
            ' From here, identifier, name and date-like columns are sent as WChar text rather than
            ' as numbers or dates, so whatever string the row holds is stored unchanged, including
            ' leading zeros that an Integer column would drop.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("フリガナ", Global.System.Data.OleDb.OleDbType.WChar, 0, "フリガナ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "氏名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("要介護状態区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "要介護状態区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            ' This number column is sent as Integer, unlike the text-typed office numbers below
            ' it, so a row value that does not convert to a whole number makes the insert for that
            ' row fail.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者連絡先"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所年月日"))
            ' Although it holds a count of days, this column is sent as WChar text, unlike the
            ' Integer day columns further down.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所実日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所実日数"))
            ' Unit totals are sent as Integer; a fractional value in the row would have to be
            ' converted to a whole number before it reaches the database.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位数合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位数合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費対象単位数合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費対象単位数合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急治療開始年月日1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急治療開始年月日1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急治療開始年月日2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急治療開始年月日2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急治療開始年月日3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急治療開始年月日3"))
            ' This group of treatment unit columns is all sent as Integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理単位数計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "緊急時治療管理単位数計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "緊急時治療管理単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理日", Global.System.Data.OleDb.OleDbType.[Integer], 0, "緊急時治療管理日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("処置", Global.System.Data.OleDb.OleDbType.[Integer], 0, "処置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("手術", Global.System.Data.OleDb.OleDbType.[Integer], 0, "手術"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("麻酔", Global.System.Data.OleDb.OleDbType.[Integer], 0, "麻酔"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("放射線治療", Global.System.Data.OleDb.OleDbType.[Integer], 0, "放射線治療"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("往診日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "往診日数"))
            ' The institution name is text, while the day count beside it is Integer, so each pair
            ' mixes both types.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("往診医療機関名", Global.System.Data.OleDb.OleDbType.WChar, 0, "往診医療機関名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通院日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通院日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通院医療機関名", Global.System.Data.OleDb.OleDbType.WChar, 0, "通院医療機関名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計画単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計画単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象外単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象外単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数保険分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数保険分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数公費分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数公費分"))
            ' Single carries roughly seven significant digits, so a rate such as 0.9 is stored as
            ' the nearest binary float and not as an exact decimal.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "保険給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費1給付率"))
            ' This rate is declared Integer while 公費1給付率 is Single; the value sent for each rate
            ' column follows its own declared type.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2給付率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3給付率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "請求額"))
            ' Sent as Single like the rates above, so the value stored is the nearest float to
            ' whatever the row holds.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求額保険分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求額保険分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険請求額公費分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険請求額公費分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額保険分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額保険分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額公費分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額公費分"))
            ' The eight columns from here to 公費分特定治療利用者負担額 are all sent as Integer, rates
            ' included.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分特定治療給付単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険分特定治療給付単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分特定治療給付率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険分特定治療給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分特定治療請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険分特定治療請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分特定治療利用者負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険分特定治療利用者負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分特定治療給付単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分特定治療給付単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分特定治療給付率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分特定治療給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分特定治療請求額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分特定治療請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分特定治療利用者負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分特定治療利用者負担額"))
            ' The four service lines each have numbered column sets (content, code, unit price,
            ' limit, days, amount, insured part); suffixes 1 to 4 must stay aligned across the
            ' sets and in the SQL column list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容1", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容2", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容3", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容4", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード1", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード2", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード3", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード4", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード4"))
            ' Amounts from here on are sent as Currency, a fixed-point type with four decimal
            ' places, so values such as 1234.5 keep exact cents where Single would round.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価1", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価2", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価3", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価4", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額4"))
            ' Day counts per service line are Integer, unlike the Currency amounts around them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分1", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分2", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分3", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分4", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数32", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数32"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数33", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数33"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数34", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数34"))
            ' Same three-by-four grid as the day columns above, sent as Currency for exact
            ' amounts.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分11", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分12", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分13", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分14", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分21", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分22", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分23", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分24", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分31", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分32", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分32"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分33", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分33"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分34", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分34"))
            ' Per-line user charges, one for each of the four service lines, as Currency.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額4"))
            ' Totals are stored as given in the row; nothing in this adapter computes or checks
            ' them against the per-line columns.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分請求額", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分請求額", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担月額", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分本人負担月額"))
            ' The last three columns are sent as Integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("枚中", Global.System.Data.OleDb.OleDbType.[Integer], 0, "枚中"))
            ' This is the last parameter and must match the final question mark in the INSERT
            ' text; with one parameter fewer or more than the placeholders the command fails when
            ' run.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("枚目", Global.System.Data.OleDb.OleDbType.[Integer], 0, "枚目"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is created but not opened here; the adapter's Fill and Update open a
            ' closed connection themselves and close it again when they finish.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the application settings, so pointing the program
            ' at another database file or provider means changing that setting, not this code.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第四DataTable) As Integer
            ' Compared with True on each call, so setting ClearBeforeFill to False before a second
            ' Fill keeps the rows from the first and merges or appends the new ones.
            If (Me.ClearBeforeFill = true) Then
                ' Clear removes all rows, including Added rows not yet saved by Update, so unsaved
                ' inserts are lost when Fill runs in replace mode; a Nothing table fails here with
                ' a NullReferenceException.
                dataTable.Clear
            End If
            ' Runs the unfiltered SELECT and returns the number of rows added or refreshed; for
            ' example, with 5 rows in the database and a cleared table, the result is 5, and an
            ' empty database table gives 0.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第四DataTable) As Integer
            ' Only inserts can run: the adapter has just an INSERT command, so the standard
            ' DataAdapter throws if the table holds Modified or Deleted rows. For example, 3 Added
            ' rows produce 3 INSERT executions and a return of 3, after which those rows become
            ' Unchanged, so a second call inserts nothing and returns 0.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The source table name 様式第四 maps, with no TableMappings, to the DataTable of the same
            ' name in the DataSet, so only that table's rows are saved and other tables in the
            ' DataSet are left untouched.
            Return Me.Adapter.Update(dataSet, "様式第四")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Saves only the rows passed in, which may come from a filtered subset of the table;
            ' the same rule applies that only Added rows can be written, since no update or delete
            ' command exists.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
