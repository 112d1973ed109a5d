' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 公費給付,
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
    Partial Public Class 公費給付TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on the first read of the Adapter property and then kept for the life of this
        ''' component, so every Fill and Update call shares one adapter and its commands. It is
        ''' declared WithEvents, so a Handles clause in this class can react to adapter events such
        ''' as row updating.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Holds the connection shared by the select and insert commands. It stays Nothing until
        ''' the Connection property is first read or assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill, which decides whether Fill empties the target table
        ''' before loading.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Creates the component without touching the database. The adapter, its commands and the
        ''' connection are all built on first use, so constructing one never fails because of a bad
        ''' connection string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to clearing, so a plain Fill call replaces the table's contents instead of
            ' adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Gives access to the single adapter and builds it on the first read. Fill and every
        ''' Update overload go through this property rather than the field, which ensures
        ''' InitAdapter has run before any command is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first reader triggers InitAdapter, and later readers get the same instance
                ' back.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Exposes the connection used by the commands. It is Friend, so code in the same assembly
        ''' can read or replace it, and the setter keeps the existing commands in step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The first read builds a connection from the saved connection string. The
                ' connection is only created here, not opened, because the adapter opens and
                ' closes it around each Fill or Update when it finds it closed.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Storing the value before touching the adapter matters. If the adapter does not
                ' exist yet, reading Me.Adapter below runs InitAdapter, which reads Me.Connection
                ' and so already picks up this new value instead of building a connection from
                ' settings.
                Me._connection = value
                ' Existing commands keep their own Connection reference, so replacing the field
                ' alone would leave them on the old connection. Each command that exists is
                ' therefore repointed. For example, setting a new connection after a Fill leaves
                ' _connection, the select command and the insert command all on the same new
                ' object.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                ' Only the select and insert commands are repointed, because they are the only
                ' commands InitAdapter creates.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' When True, Fill clears the target table first, so the table ends up holding exactly what
        ''' the SELECT returned. When False, loaded rows are added to what is already there. If the
        ''' table has a primary key, rows with a matching key are refreshed in place rather than
        ''' duplicated.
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
        ''' Builds the adapter with two commands: a SELECT that reads the whole 公費給付 table and a
        ''' parameterized INSERT that writes new rows. No update or delete command is created, so
        ''' Update can only save rows whose state is Added. A modified or deleted row makes the
        ''' adapter throw an InvalidOperationException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' The select command takes no parameters, so Fill has no way to narrow which rows it
            ' loads.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading the Connection property here, not the field, is what creates the connection
            ' from settings when none has been assigned yet.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' There is no WHERE clause, so every Fill loads every row of the table. The adapter
            ' matches result columns to DataTable columns by name, not by position, so the order
            ' of this list need not follow the DataTable's column order.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, 認定証公費負担者番号, 介護券公費負担者番号, 公費受給者番号, 公費給付率1, 公費給付率2, 公費給付率3, 生活保護, 訪問介護介護保険, 訪問介護結核, 訪問介護精神"& _ 
                ", 訪問介護その他, 訪問介護本人負担額, 訪問入浴介護介護保険, 訪問入浴介護結核, 訪問入浴介護精神, 訪問入浴介護その他, 訪問入浴介護本人負担額, 福祉用具貸与介護保険, 福祉用具貸与結核, "& _ 
                "福祉用具貸与精神, 福祉用具貸与その他, 福祉用具貸与本人負担額, 訪問看護介護保険, 訪問看護結核, 訪問看護精神, 訪問看護その他, 訪問看護本人負担額, 訪問リハ介護保険, 訪問リハ結核, 訪問"& _ 
                "リハ精神, 訪問リハその他, 訪問リハ本人負担額, 通所介護介護保険, 通所介護結核, 通所介護精神, 通所介護その他, 通所介護本人負担額, 通所リハ介護保険, 通所リハ結核, 通所リハ精神, 通所"& _ 
                "リハその他, 通所リハ本人負担額, 居宅療養管理指導介護保険, 居宅療養管理指導結核, 居宅療養管理指導精神, 居宅療養管理指導その他, 居宅療養管理指導本人負担額, 短期入所生活介護介護保険, 短期"& _ 
                "入所生活介護結核, 短期入所生活介護精神, 短期入所生活介護その他, 短期入所生活介護本人負担額, 短期入所療養介護介護保険, 短期入所療養介護結核, 短期入所療養介護精神, 短期入所療養介護その他,"& _ 
                " 短期入所療養介護本人負担額, 痴呆対応型共同生活介護介護保険, 痴呆対応型共同生活介護結核, 痴呆対応型共同生活介護精神, 痴呆対応型共同生活介護その他, 痴呆対応型共同生活介護本人負担額, 特定施"& _ 
                "設入所者生活介護介護保険, 特定施設入所者生活介護結核, 特定施設入所者生活介護精神, 特定施設入所者生活介護その他, 特定施設入所者生活介護本人負担額, 介護老人福祉施設介護保険, 介護老人福祉施設"& _ 
                "結核, 介護老人福祉施設精神, 介護老人福祉施設その他, 介護老人福祉施設本人負担額, 介護老人保険施設介護保険, 介護老人保険施設結核, 介護老人保険施設精神, 介護老人保険施設その他, 介護老人保"& _ 
                "険施設本人負担額, 介護療養型医療施設介護保険, 介護療養型医療施設結核, 介護療養型医療施設精神, 介護療養型医療施設その他, 介護療養型医療施設本人負担額, 居宅介護支援介護保険, 居宅介護支援結"& _ 
                "核, 居宅介護支援精神, 居宅介護支援その他, 居宅介護支援本人負担額, 訪問介護, 訪問入浴介護, 福祉用具貸与, 訪問看護, 訪問リハ, 通所介護, 通所リハ, 居宅療養管理指導, 短期入所生活介"& _ 
                "護, 短期入所療養介護, 痴呆対応型共同生活介護, 特定施設入所者生活介護, 介護老人福祉施設, 介護老人保健施設, 介護療養型医療施設, 居宅介護支援, 有効期間開始, 有効期間終了, 公費摘要区分"& _ 
                ", 実施年月 FROM 公費給付"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            ' The insert command is the only write path. During Update the adapter runs it once
            ' for each row in the Added state.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Uses the same connection object as the select command, so one connection serves both
            ' reads and writes.
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OleDb ignores parameter names and binds each ? placeholder by position. The column
            ' list here, the placeholders and the Parameters.Add calls below must therefore stay
            ' in the same order. Adding, removing or moving a column means changing all three
            ' together, or values land in the wrong columns.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `公費給付` (`整理番号`, `認定証公費負担者番号`, `介護券公費負担者番号`, `公費受給者番号`, `公費給付率1`, `公費給付率2`, `公費給付率3`, `生活"& _ 
                "保護`, `訪問介護介護保険`, `訪問介護結核`, `訪問介護精神`, `訪問介護その他`, `訪問介護本人負担額`, `訪問入浴介護介護保険`, `訪問入浴介護結核`, `訪問入浴介護精神`, `"& _ 
                "訪問入浴介護その他`, `訪問入浴介護本人負担額`, `福祉用具貸与介護保険`, `福祉用具貸与結核`, `福祉用具貸与精神`, `福祉用具貸与その他`, `福祉用具貸与本人負担額`, `訪問看護介護"& _ 
                "保険`, `訪問看護結核`, `訪問看護精神`, `訪問看護その他`, `訪問看護本人負担額`, `訪問リハ介護保険`, `訪問リハ結核`, `訪問リハ精神`, `訪問リハその他`, `訪問リハ本人負"& _ 
                "担額`, `通所介護介護保険`, `通所介護結核`, `通所介護精神`, `通所介護その他`, `通所介護本人負担額`, `通所リハ介護保険`, `通所リハ結核`, `通所リハ精神`, `通所リハその"& _ 
                "他`, `通所リハ本人負担額`, `居宅療養管理指導介護保険`, `居宅療養管理指導結核`, `居宅療養管理指導精神`, `居宅療養管理指導その他`, `居宅療養管理指導本人負担額`, `短期入所生活"& _ 
                "介護介護保険`, `短期入所生活介護結核`, `短期入所生活介護精神`, `短期入所生活介護その他`, `短期入所生活介護本人負担額`, `短期入所療養介護介護保険`, `短期入所療養介護結核`, `"& _ 
                "短期入所療養介護精神`, `短期入所療養介護その他`, `短期入所療養介護本人負担額`, `痴呆対応型共同生活介護介護保険`, `痴呆対応型共同生活介護結核`, `痴呆対応型共同生活介護精神`, `痴"& _ 
                "呆対応型共同生活介護その他`, `痴呆対応型共同生活介護本人負担額`, `特定施設入所者生活介護介護保険`, `特定施設入所者生活介護結核`, `特定施設入所者生活介護精神`, `特定施設入所者生活介"& _ 
                "護その他`, `特定施設入所者生活介護本人負担額`, `介護老人福祉施設介護保険`, `介護老人福祉施設結核`, `介護老人福祉施設精神`, `介護老人福祉施設その他`, `介護老人福祉施設本人負担額"& _ 
                "`, `介護老人保険施設介護保険`, `介護老人保険施設結核`, `介護老人保険施設精神`, `介護老人保険施設その他`, `介護老人保険施設本人負担額`, `介護療養型医療施設介護保険`, `介護療"& _ 
                "養型医療施設結核`, `介護療養型医療施設精神`, `介護療養型医療施設その他`, `介護療養型医療施設本人負担額`, `居宅介護支援介護保険`, `居宅介護支援結核`, `居宅介護支援精神`, `居"& _ 
                "宅介護支援その他`, `居宅介護支援本人負担額`, `訪問介護`, `訪問入浴介護`, `福祉用具貸与`, `訪問看護`, `訪問リハ`, `通所介護`, `通所リハ`, `居宅療養管理指導`, `短"& _ 
                "期入所生活介護`, `短期入所療養介護`, `痴呆対応型共同生活介護`, `特定施設入所者生活介護`, `介護老人福祉施設`, `介護老人保健施設`, `介護療養型医療施設`, `居宅介護支援`, `"& _ 
                "有効期間開始`, `有効期間終了`, `公費摘要区分`, `実施年月`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter takes its value from the same-named source column of the row being
            ' inserted, using the row's current version. A size of 0 leaves the length to the
            ' provider, which derives it from the value for text types. For example, a new row
            ' with 整理番号 = 5 binds 5 to the first placeholder.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定証公費負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認定証公費負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護券公費負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護券公費負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号"))
            ' The three rate columns are not bound alike. 公費給付率1 is sent as a Single, while 公費給付率2
            ' and 公費給付率3 below are sent as WChar text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費給付率1", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費給付率1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費給付率2", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費給付率2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費給付率3", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費給付率3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生活保護", Global.System.Data.OleDb.OleDbType.WChar, 0, "生活保護"))
            ' From here the parameters follow a repeating five-parameter block for each of sixteen
            ' services, always in the same order. Each block has four WChar columns ending in
            ' 介護保険, 結核, 精神 and その他, followed by one Integer column ending in 本人負担額. A new service
            ' would need a whole block added here and in the INSERT column list at the matching
            ' position.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問入浴介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問入浴介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問入浴介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問入浴介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "福祉用具貸与介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "福祉用具貸与結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "福祉用具貸与精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "福祉用具貸与その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問看護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問看護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問看護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問看護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問リハ介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問リハ結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問リハ精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハその他", Global.System.Data.OleDb.OleDbType.WChar, 0, "訪問リハその他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハ本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所リハ介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所リハ結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所リハ精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハその他", Global.System.Data.OleDb.OleDbType.WChar, 0, "通所リハその他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅療養管理指導介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅療養管理指導結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅療養管理指導精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅療養管理指導その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅療養管理指導本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所生活介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所生活介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所生活介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所生活介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所療養介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所療養介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所療養介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "短期入所療養介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "痴呆対応型共同生活介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "痴呆対応型共同生活介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "痴呆対応型共同生活介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "痴呆対応型共同生活介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "痴呆対応型共同生活介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定施設入所者生活介護介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定施設入所者生活介護結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定施設入所者生活介護精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定施設入所者生活介護その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入所者生活介護本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人福祉施設介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人福祉施設結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人福祉施設精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人福祉施設その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人保険施設介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人保険施設結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人保険施設精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護老人保険施設その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保険施設本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護療養型医療施設介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護療養型医療施設結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護療養型医療施設精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護療養型医療施設その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援介護保険", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援介護保険"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援結核", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援結核"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援精神", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援精神"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援その他", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援本人負担額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援本人負担額"))
            ' Sixteen Boolean parameters follow, one per service, in the same service order as the
            ' blocks above. A DBNull in the row is passed to the database as null, not as False.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "訪問入浴介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "福祉用具貸与"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "訪問リハ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "通所リハ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "居宅療養管理指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "短期入所生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "短期入所療養介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "痴呆対応型共同生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "特定施設入所者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人福祉施設"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人保健施設"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護療養型医療施設"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "居宅介護支援"))
            ' The last four parameters close the list: three Integer columns and the text column
            ' 実施年月. They match the last four names in the INSERT column list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有効期間開始", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有効期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("有効期間終了", Global.System.Data.OleDb.OleDbType.[Integer], 0, "有効期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費摘要区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費摘要区分"))
            ' This binds the final placeholder. If there are fewer parameters than placeholders,
            ' the insert fails when Update executes it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
        End Sub
        
        ''' <summary>
        ''' Creates the connection but does not open it. The connection string is copied from
        ''' application settings at this moment, so later changes to that setting do not reach a
        ''' connection that is already built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Loads rows into the given typed table and returns the number of rows the adapter added
        ''' or refreshed. The adapter opens the connection if it is closed and closes it again
        ''' afterwards, but leaves an already open connection open. Passing Nothing as the table
        ''' makes the Clear call below throw a NullReferenceException when ClearBeforeFill is True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable) As Integer
            ' Take a table holding 10 rows and a database holding 3. With the default True, the
            ' table ends with 3 rows and the call returns 3. With False and no primary key, the
            ' table ends with 13 rows and the call still returns 3.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Rows loaded this way are in the Unchanged state, so an Update right after a Fill
            ' finds nothing to write.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Saves the table's pending rows through the insert command and returns how many rows were
        ''' saved. Each Added row is inserted and then accepted, which makes it Unchanged, so
        ''' calling Update twice does not insert the same row twice. Unchanged rows are skipped, so
        ''' a table with no changes returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Saves through the table that the name 公費給付 resolves to inside the given data set. The
        ''' name goes through the adapter's table mappings, and with none defined it must equal the
        ''' DataTable's name, or the adapter throws. Other tables in the data set are not touched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "公費給付")
        End Function
        
        ''' <summary>
        ''' Saves only the given rows, so a caller can write a chosen subset such as just the newly
        ''' added ones. An empty array returns 0 without running a command. The rows must carry
        ''' columns with the source-column names used by the insert parameters, because each
        ''' parameter looks its value up by that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
