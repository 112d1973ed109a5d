' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table サービス提供票,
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
    Partial Public Class サービス提供票TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' The data adapter behind every Fill and Update call. The Adapter property creates it
        ''' lazily through InitAdapter. It is declared WithEvents so that a Handles clause in this
        ''' class can receive events such as RowUpdating and RowUpdated. Visual Basic rewires those
        ''' handlers whenever the field is assigned, so they follow the instance that InitAdapter
        ''' creates.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' The OLE DB connection shared by the select and insert commands. It stays Nothing until
        ''' the Connection getter first runs, and nothing here opens it. The data adapter opens a
        ''' closed connection around each Fill or Update and closes it again afterwards.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Backing field of ClearBeforeFill. Fill reads it to decide whether rows already in the
        ''' table are discarded before new ones are loaded.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Builds the component with ClearBeforeFill set to True, so by default each Fill replaces
        ''' the table's contents. Neither the adapter nor the connection is created here; both
        ''' appear on first use, so constructing a TableAdapter reads no settings and touches no
        ''' database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Without this assignment the Boolean field would start as False, and repeated Fill
            ' calls would merge rows into the table instead of replacing them.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Returns the configured OleDbDataAdapter, building it on first access and returning the
        ''' same instance afterwards. Fill and all three Update overloads go through this property,
        ''' so the first of those calls also runs InitAdapter and, through it, InitConnection.
        ''' Protected Friend lets derived classes and code in the same assembly reach the adapter
        ''' directly, for example to set a command timeout or add commands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Only the first access builds the adapter. Later accesses return the cached
                ' instance, so any change a caller makes to its commands stays in effect for later
                ' Fill and Update calls.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the connection used by both commands, creating it from application settings on
        ''' first read. Assigning a connection stores it and moves both existing commands onto it.
        ''' This lets a caller point the adapter at another connection string, or let several
        ''' TableAdapters share one connection object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The first read creates the connection. Later reads reuse it, so every command
                ' and every later call share one instance until a new one is assigned.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is touched on purpose. If the adapter does
                ' not exist yet, reading Adapter runs InitAdapter, which reads Me.Connection and
                ' finds this value instead of building a default one from settings. Assigning
                ' Nothing leaves both commands without a connection, even though the getter will
                ' afterwards hand out a new one built from settings.
                Me._connection = value
                ' InitAdapter always creates both commands, so these guards matter only if outside
                ' code has set a command to Nothing. The select and insert commands are the only
                ' ones this class builds, so they are the only ones moved to the new connection.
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
        
        ''' <summary>
        ''' Creates the adapter with a SELECT for Fill and a parameterised INSERT for Update. It
        ''' wires both commands to the shared connection. Running it again would replace the adapter
        ''' and discard any changes made to the previous one; the Adapter property prevents this by
        ''' calling it only while the field is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' This reads the Connection property rather than the field, so a connection is created
            ' from settings if none has been assigned yet. Both commands therefore end up holding
            ' the same connection instance.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' Selects every column of サービス提供票 with no WHERE or ORDER BY, so Fill loads the whole
            ' table in whatever order the provider returns rows. The selected names must match the
            ' typed DataTable's columns for values to land in its typed columns; under the
            ' adapter's default MissingSchemaAction, an unmatched name is added as a new column.
            ' The pieces joined with & break inside identifiers and add no spaces.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, 認定, 実施年月, 保険者番号, 保険者名, 被保険者番号, 公費負担者番号1, 公費負担者番号2, フリガナ, 被保険者氏名, 生年月日, 性別, 要介護状態区分, 変更後"& _ 
                "要介護状態区分, 変更日, 居宅介護支援事業者事業所名, 担当者名, 作成年月日, 届出年月日, 区分支給限度基準額, 限度額適用期間開始, 限度額適用期間終了, 前月までの短期入所利用日数, 割引率"& _ 
                ", 割引適用後単位数, 給付, 訪問介護種類支給限度基準額, 訪問入浴介護種類支給限度基準額, 訪問看護種類支給限度基準額, 訪問リハ種類支給限度基準額, 通所介護種類支給限度基準額, 通所リハ種類支"& _ 
                "給限度基準額, 福祉用具貸与種類支給限度基準額, 短期入所生活介護種類支給限度基準額, 短期入所療養介護種類支給限度基準額, 夜間対応型訪問介護種類支給限度基準額, 認知症対応型通所介護種類支給限度基"& _ 
                "準額, 認知症対応型共同生活介護種類支給限度基準額, 訪問介護合計単位数, 訪問入浴介護合計単位数, 訪問看護合計単位数, 訪問リハ合計単位数, 通所介護合計単位数, 通所リハ合計単位数, 福祉用具貸"& _ 
                "与合計単位数, 短期入所生活介護合計単位数, 短期入所療養介護老健合計単位数, 短期入所療養介護病院等合計単位数, 夜間対応型訪問介護合計単位数, 認知症対応型通所介護合計単位数, 認知症対応型共同生"& _ 
                "活介護合計単位数, 訪問介護限度超過, 訪問入浴介護限度超過, 訪問看護限度超過, 訪問リハ限度超過, 通所介護限度超過, 通所リハ限度超過, 福祉用具貸与限度超過, 短期入所生活介護限度超過, 短期"& _ 
                "入所療養介護老健限度超過, 短期入所療養介護病院等限度超過, 夜間対応型訪問介護限度超過, 認知症対応型通所介護限度超過, 認知症対応型共同生活介護限度超過, 種類支給限度基準超過合計, サービス単位"& _ 
                ", サービス単位計福祉用具, サービス単位計訪問介護, サービス単位計訪問入浴, サービス単位計訪問看護, サービス単位計訪問リハ, サービス単位計通所介護, サービス単位計通所リハ, サービス単位計"& _ 
                "短期入所, サービス単位計短期療養老健, サービス単位計短期療養病院等, サービス単位計夜間対応型訪問介護, サービス単位計認知症対応型通所介護, サービス単位計認知症対応型共同生活介護, 種類限度超"& _ 
                "過, 種類限度内, 区分超過, 区分限度内, 単位数単価11, 単位数単価12, 単位数単価13, 単位数単価14, 単位数単価15, 単位数単価16, 単位数単価17, 単位数単価21, 単位数単価"& _ 
                "22, 単位数単価23, 単位数単価61, 単位数単価62, 単位数単価63, 単位数単価64, 単位数単価65, 単位数単価66, 単位数単価67, 単位数単価24, 単位数単価25, 単位数単価2"& _ 
                "6, 単位数単価31, 単位数単価34, 単位数単価71, 単位数単価72, 単位数単価74, 単位数単価75, 費用総額, 保険給付額, 利用者負担保険対象, 利用者負担額公費分, 利用者負担全額負"& _ 
                "担, サービス単位合計, 種類限度超過合計, 種類限度内合計, 区分超過合計, 区分限度内合計, 費用総額合計, 保険給付額合計, 利用者負担保険対象合計, 利用者負担全額負担合計, 公費タイトル1,"& _ 
                " 公費タイトル2, 公費額, 軽減率 FROM サービス提供票"
            ' Text is already the default CommandType; setting it explicitly makes the provider
            ' treat the string as SQL rather than as a table or procedure name.
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            ' Only a select and an insert command are built. Update can therefore save rows in the
            ' Added state. When it reaches a Modified or Deleted row, DbDataAdapter finds no
            ' command for that row and raises InvalidOperationException.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Backquotes delimit the table and column names. The values are bare ? markers because
            ' the OLE DB provider binds parameters by position, not by name: the first ? receives
            ' the first parameter added below, the second ? the second, and so on. Adding,
            ' removing or reordering a column in this list needs the same change at the same
            ' position in the Parameters.Add sequence, or values land in the wrong columns.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `サービス提供票` (`整理番号`, `認定`, `実施年月`, `保険者番号`, `保険者名`, `被保険者番号`, `公費負担者番号1`, `公費負担者番号2`, `フリガ"& _ 
                "ナ`, `被保険者氏名`, `生年月日`, `性別`, `要介護状態区分`, `変更後要介護状態区分`, `変更日`, `居宅介護支援事業者事業所名`, `担当者名`, `作成年月日`, `届出年月日"& _ 
                "`, `区分支給限度基準額`, `限度額適用期間開始`, `限度額適用期間終了`, `前月までの短期入所利用日数`, `割引率`, `割引適用後単位数`, `給付`, `訪問介護種類支給限度基準額`,"& _ 
                " `訪問入浴介護種類支給限度基準額`, `訪問看護種類支給限度基準額`, `訪問リハ種類支給限度基準額`, `通所介護種類支給限度基準額`, `通所リハ種類支給限度基準額`, `福祉用具貸与種類支給限"& _ 
                "度基準額`, `短期入所生活介護種類支給限度基準額`, `短期入所療養介護種類支給限度基準額`, `夜間対応型訪問介護種類支給限度基準額`, `認知症対応型通所介護種類支給限度基準額`, `認知症対応"& _ 
                "型共同生活介護種類支給限度基準額`, `訪問介護合計単位数`, `訪問入浴介護合計単位数`, `訪問看護合計単位数`, `訪問リハ合計単位数`, `通所介護合計単位数`, `通所リハ合計単位数`, `"& _ 
                "福祉用具貸与合計単位数`, `短期入所生活介護合計単位数`, `短期入所療養介護老健合計単位数`, `短期入所療養介護病院等合計単位数`, `夜間対応型訪問介護合計単位数`, `認知症対応型通所介護合"& _ 
                "計単位数`, `認知症対応型共同生活介護合計単位数`, `訪問介護限度超過`, `訪問入浴介護限度超過`, `訪問看護限度超過`, `訪問リハ限度超過`, `通所介護限度超過`, `通所リハ限度超過`"& _ 
                ", `福祉用具貸与限度超過`, `短期入所生活介護限度超過`, `短期入所療養介護老健限度超過`, `短期入所療養介護病院等限度超過`, `夜間対応型訪問介護限度超過`, `認知症対応型通所介護限度超"& _ 
                "過`, `認知症対応型共同生活介護限度超過`, `種類支給限度基準超過合計`, `サービス単位`, `サービス単位計福祉用具`, `サービス単位計訪問介護`, `サービス単位計訪問入浴`, `サービス"& _ 
                "単位計訪問看護`, `サービス単位計訪問リハ`, `サービス単位計通所介護`, `サービス単位計通所リハ`, `サービス単位計短期入所`, `サービス単位計短期療養老健`, `サービス単位計短期療養病"& _ 
                "院等`, `サービス単位計夜間対応型訪問介護`, `サービス単位計認知症対応型通所介護`, `サービス単位計認知症対応型共同生活介護`, `種類限度超過`, `種類限度内`, `区分超過`, `区分限"& _ 
                "度内`, `単位数単価11`, `単位数単価12`, `単位数単価13`, `単位数単価14`, `単位数単価15`, `単位数単価16`, `単位数単価17`, `単位数単価21`, `単位数単価2"& _ 
                "2`, `単位数単価23`, `単位数単価61`, `単位数単価62`, `単位数単価63`, `単位数単価64`, `単位数単価65`, `単位数単価66`, `単位数単価67`, `単位数単価24"& _ 
                "`, `単位数単価25`, `単位数単価26`, `単位数単価31`, `単位数単価34`, `単位数単価71`, `単位数単価72`, `単位数単価74`, `単位数単価75`, `費用総額`, `"& _ 
                "保険給付額`, `利用者負担保険対象`, `利用者負担額公費分`, `利用者負担全額負担`, `サービス単位合計`, `種類限度超過合計`, `種類限度内合計`, `区分超過合計`, `区分限度内合計"& _ 
                "`, `費用総額合計`, `保険給付額合計`, `利用者負担保険対象合計`, `利用者負担全額負担合計`, `公費タイトル1`, `公費タイトル2`, `公費額`, `軽減率`) VALUES (?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' As with the SELECT, Text makes the provider run this string as an SQL statement.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter takes a name, an OleDbType, a size and a source column. During Update
            ' the adapter copies the current value of the named DataRow column into the parameter
            ' before executing, so this one carries row("整理番号") of each Added row. The parameter
            ' name plays no part in binding; only its position in this collection counts, which is
            ' why this first Add pairs with the first ? in VALUES.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            ' 認定 is sent as WChar, a Unicode string. A size of 0 lets the length come from each
            ' value, so strings of any length are passed on and the database column's own limit
            ' decides whether they fit.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            ' 保険者番号 is sent as Integer, a 32-bit signed value, so only numbers from -2,147,483,648
            ' to 2,147,483,647 can be carried. Digits held this way keep no leading zeros: 012345
            ' travels as 12345.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険者名"))
            ' 被保険者番号 travels as WChar text, unlike 保険者番号, so its characters, leading zeros
            ' included, reach the database exactly as the row holds them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            ' The two 公費負担者番号 columns are Integer like 保険者番号. A DBNull in the row is sent as a
            ' database NULL, so a record without public funding can leave them empty.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("フリガナ", Global.System.Data.OleDb.OleDbType.WChar, 0, "フリガナ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者氏名"))
            ' Dates such as 生年月日, 変更日, 作成年月日 and 届出年月日 are passed as WChar text rather than as a
            ' date type. The database receives whatever string the row holds; no date parsing or
            ' checking happens in this class.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("要介護状態区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "要介護状態区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更後要介護状態区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更後要介護状態区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更日", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援事業者事業所名", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援事業者事業所名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("担当者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "担当者名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("作成年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "作成年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("届出年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "届出年月日"))
            ' From here the limits, unit totals and excess figures are Integer parameters. The
            ' values are copied as the row holds them; this class computes none of them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額適用期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "限度額適用期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額適用期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "限度額適用期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("前月までの短期入所利用日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "前月までの短期入所利用日数"))
            ' 割引率 travels as WChar text, while 軽減率 at the end of the list is Single, so the two
            ' rates reach the database in different forms.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("割引率", Global.System.Data.OleDb.OleDbType.WChar, 0, "割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("割引適用後単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "割引適用後単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハ種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護種類支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護種類支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハ合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院等合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院等合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護合計単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護合計単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護合計単位数"))
            ' The 限度超過 parameters for each service type follow in the same service order as the
            ' 合計単位数 group above. That order must keep matching the INSERT column list, since only
            ' position links a parameter to its ?.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハ限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院等限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院等限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("種類支給限度基準超過合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "種類支給限度基準超過合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計福祉用具", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計福祉用具"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計訪問入浴", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計訪問入浴"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計訪問看護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計訪問リハ", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計訪問リハ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計通所リハ", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計通所リハ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計短期入所", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計短期入所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計短期療養老健", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計短期療養老健"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計短期療養病院等", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計短期療養病院等"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計夜間対応型訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計認知症対応型通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位計認知症対応型共同生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位計認知症対応型共同生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("種類限度超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "種類限度超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("種類限度内", Global.System.Data.OleDb.OleDbType.[Integer], 0, "種類限度内"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分超過", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分超過"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分限度内", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分限度内"))
            ' The 単位数単価 parameters are Single, a 32-bit float with about seven significant digits,
            ' so a price with a fractional part is stored as the nearest binary value. They run 11
            ' to 17, 21 to 23, 61 to 67, then 24 to 26, 31, 34, 71, 72, 74 and 75. This follows
            ' the INSERT's column order, not numeric order, and must keep doing so.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価11", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価12", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価13", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価14", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価15", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価15"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価16", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価16"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価17", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価17"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価21", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価22", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価23", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価61", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価61"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価62", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価62"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価63", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価63"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価64", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価64"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価65", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価65"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価66", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価66"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価67", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価67"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価24", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価25", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価25"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価26", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価26"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価31", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価34", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価34"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価71", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価71"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価72", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価72"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価74", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価74"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価75", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価75"))
            ' The cost and burden amounts, from 費用総額 through 利用者負担全額負担合計, are all Integer. The
            ' totals among them are not added up here; they are copied from whatever the row
            ' already contains.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用総額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "費用総額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険給付額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担保険対象", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担保険対象"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額公費分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額公費分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担全額負担", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担全額負担"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("種類限度超過合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "種類限度超過合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("種類限度内合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "種類限度内合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分超過合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分超過合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分限度内合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分限度内合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用総額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "費用総額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険給付額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担保険対象合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担保険対象合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担全額負担合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担全額負担合計"))
            ' The two 公費タイトル columns are WChar, like the other names and titles, so their length
            ' is again inferred from each value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費タイトル1", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費タイトル1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費タイトル2", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費タイトル2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費額"))
            ' 軽減率 is the last parameter and pairs with the last ? of VALUES. A column appended to
            ' the INSERT needs its parameter added after this one.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("軽減率", Global.System.Data.OleDb.OleDbType.[Single], 0, "軽減率"))
        End Sub
        
        ''' <summary>
        ''' Creates an unopened connection whose connection string is read once, at creation, from
        ''' the application's settings. A setting changed later does not affect a connection already
        ''' built. Only the Connection getter calls this, and only while the field is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' MySettings.Default is the shared settings instance, so every adapter built this way
            ' starts from the same string unless a caller later assigns its own connection.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Loads every row of サービス提供票 into the given typed table and returns the number of rows
        ''' added or refreshed, as DbDataAdapter.Fill reports it. A closed connection is opened for
        ''' the load and closed again afterwards; an open one is left open. The attribute marks this
        ''' as the default Fill method for designers that bind to data objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.サービス提供票DataTable) As Integer
            ' With ClearBeforeFill True the table is emptied first, so two Fill calls leave one
            ' copy of the data; the Clear also discards rows not yet saved by Update. With it
            ' False, a primary key on the DataTable makes matching rows refresh, and without one
            ' every row is appended again: 50 rows filled twice give 100. A Nothing table fails
            ' here with NullReferenceException while clearing is on.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The count covers only this load. After a clearing Fill of a 50-row database table it
            ' is 50, whatever the DataTable held before.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Sends the typed table's pending changes to the database and returns the number of rows
        ''' affected. Each Added row runs the INSERT once and is then accepted, becoming Unchanged,
        ''' so a second Update does not insert it again. Unchanged rows are skipped and cost no
        ''' database call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.サービス提供票DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Works like the table overload but takes the whole typed DataSet. It selects the table by
        ''' the source name サービス提供票. InitAdapter adds no table mappings, so that name is used
        ''' directly as the DataTable name; only that table's rows are saved, and other tables in
        ''' the set are left untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "サービス提供票")
        End Function
        
        ''' <summary>
        ''' Saves just the given rows and returns the number affected. Each row must have columns
        ''' with the names the insert parameters read. An empty array makes no database call and
        ''' returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
