' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 様式第二の三,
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
    Partial Public Class 様式第二の三TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first read of the Adapter property rather than in the constructor, so creating
        ''' the component opens nothing and reads no settings. WithEvents lets a method of this
        ''' partial class handle the adapter's events, such as RowUpdated, with a Handles clause.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' One connection object is shared by the select and insert commands. It is created from
        ''' the application settings on first read of Connection unless a caller assigns one first.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill. Fill reads it on every call to decide whether the
        ''' target table is emptied before loading.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' Only ClearBeforeFill is set here. The adapter and connection stay Nothing until
            ' first use, so a bad connection string in settings surfaces at the first Fill or
            ' Update, not at construction.
            MyBase.New
            ' Defaulting to True makes Fill replace the table's contents, so calling Fill twice
            ' gives the same rows rather than twice as many.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation gives every caller the same adapter and command set. Protected
                ' Friend scope lets subclasses and code in this assembly reach the commands, for
                ' example to change CommandText or add parameters before calling Fill or Update.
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
                ' Reading Connection before any assignment builds it from settings. InitAdapter
                ' reads this property too, so the first access to Adapter also creates the
                ' connection if none exists yet.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is read below. If the adapter does not exist
                ' yet, reading Adapter runs InitAdapter, which reads Connection and so picks up
                ' this new value rather than building a second connection from settings.
                Me._connection = value
                ' Only the select and insert commands are rebound, because they are the only
                ' commands InitAdapter creates. The Nothing checks let this setter run even if a
                ' subclass has removed a command.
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
                ' Read by Fill; changing it affects only later Fill calls and has no effect on
                ' Update.
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Each call replaces the adapter and both commands. The Adapter property calls it only
            ' while _adapter is Nothing, so any later changes to the commands are kept.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' The select command has no WHERE clause and no parameters, so Fill always loads every
            ' row of the table.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Connection here, not _connection, forces InitConnection when no connection
            ' has been assigned, so the command never ends up with a Nothing connection.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The DataAdapter maps result columns to DataTable columns by name through its default
            ' table mapping. Renaming a column here without renaming the DataTable column makes
            ' Fill add a new column instead of filling the existing one.
            Me._adapter.SelectCommand.CommandText = "SELECT 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, 整理番号, フリガナ, 氏名, 生年月日元号, 生"& _ 
                "年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業"& _ 
                "者連絡先, 下位語予防サービス計画, 介護予防サービス計画事業所番号, 介護予防サービス計画事業所名称, 受給開始日, 受給中止日, 住所地特例対象者, サービス種類1, サービス種類2, サービス種"& _ 
                "類3, サービス種類4, 名称1, 名称2, 名称3, 名称4, サービス実日数1, サービス実日数2, サービス実日数3, サービス実日数4, 計画単位数1, 計画単位数2, 計画単位数3, 計画単"& _ 
                "位数4, 限度額管理対象単位数1, 限度額管理対象単位数2, 限度額管理対象単位数3, 限度額管理対象単位数4, 限度額管理対象外単位数1, 限度額管理対象外単位数2, 限度額管理対象外単位数3, 限"& _ 
                "度額管理対象外単位数4, 給付単位数1, 給付単位数2, 給付単位数3, 給付単位数4, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 公費1日数の割合, 公費2日数の割合, 公費3日"& _ 
                "数の割合, 公費分単位数11, 公費分単位数12, 公費分単位数13, 公費分単位数14, 公費分単位数21, 公費分単位数22, 公費分単位数23, 公費分単位数24, 公費分単位数31, 公費分単"& _ 
                "位数32, 公費分単位数33, 公費分単位数34, 単位数単価1, 単位数単価2, 単位数単価3, 単位数単価4, 事業費請求額1, 事業費請求額2, 事業費請求額3, 事業費請求額4, 利用者負担額"& _ 
                "1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 公費請求額11, 公費請求額12, 公費請求額13, 公費請求額14, 公費請求額21, 公費請求額22, 公費請求額23, 公費請求額24"& _ 
                ", 公費請求額31, 公費請求額32, 公費請求額33, 公費請求額34, 公費分本人負担11, 公費分本人負担12, 公費分本人負担13, 公費分本人負担14, 公費分本人負担21, 公費分本人負担"& _ 
                "22, 公費分本人負担23, 公費分本人負担24, 公費分本人負担31, 公費分本人負担32, 公費分本人負担33, 公費分本人負担34, 事業費請求額合計, 利用者負担額合計, 公費請求額合計, 公"& _ 
                "費分本人負担合計, 枚中, 枚目 FROM 様式第二の三"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            ' Only an insert command is configured; no update or delete command is set on the
            ' adapter. Update can therefore write only rows whose RowState is Added.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Identifiers are quoted with backquotes for the OLE DB provider. The ? placeholders
            ' are positional: OLE DB ignores parameter names, so the number of placeholders must
            ' equal the parameters added below (118), and their order must follow this column list
            ' exactly.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `様式第二の三` (`公費1負担者番号`, `公費1受給者番号`, `公費2負担者番号`, `公費2受給者番号`, `公費3負担者番号`, `公費3受給者番号`, `被保険者番"& _ 
                "号`, `整理番号`, `フリガナ`, `氏名`, `生年月日元号`, `生年月日`, `性別`, `要介護状態区分`, `認定有効期間開始`, `認定有効期間終了`, `実施年月`, `保険者番号`"& _ 
                ", `請求事業者事業所番号`, `請求事業者事業所名称`, `請求事業者郵便番号`, `請求事業者所在地`, `請求事業者連絡先`, `下位語予防サービス計画`, `介護予防サービス計画事業所番号`,"& _ 
                " `介護予防サービス計画事業所名称`, `受給開始日`, `受給中止日`, `住所地特例対象者`, `サービス種類1`, `サービス種類2`, `サービス種類3`, `サービス種類4`, `名称1`,"& _ 
                " `名称2`, `名称3`, `名称4`, `サービス実日数1`, `サービス実日数2`, `サービス実日数3`, `サービス実日数4`, `計画単位数1`, `計画単位数2`, `計画単位数3`, "& _ 
                "`計画単位数4`, `限度額管理対象単位数1`, `限度額管理対象単位数2`, `限度額管理対象単位数3`, `限度額管理対象単位数4`, `限度額管理対象外単位数1`, `限度額管理対象外単位数2`"& _ 
                ", `限度額管理対象外単位数3`, `限度額管理対象外単位数4`, `給付単位数1`, `給付単位数2`, `給付単位数3`, `給付単位数4`, `保険給付率`, `公費1給付率`, `公費2給付率"& _ 
                "`, `公費3給付率`, `公費1日数の割合`, `公費2日数の割合`, `公費3日数の割合`, `公費分単位数11`, `公費分単位数12`, `公費分単位数13`, `公費分単位数14`, `公費"& _ 
                "分単位数21`, `公費分単位数22`, `公費分単位数23`, `公費分単位数24`, `公費分単位数31`, `公費分単位数32`, `公費分単位数33`, `公費分単位数34`, `単位数単価1"& _ 
                "`, `単位数単価2`, `単位数単価3`, `単位数単価4`, `事業費請求額1`, `事業費請求額2`, `事業費請求額3`, `事業費請求額4`, `利用者負担額1`, `利用者負担額2`, `"& _ 
                "利用者負担額3`, `利用者負担額4`, `公費請求額11`, `公費請求額12`, `公費請求額13`, `公費請求額14`, `公費請求額21`, `公費請求額22`, `公費請求額23`, `公"& _ 
                "費請求額24`, `公費請求額31`, `公費請求額32`, `公費請求額33`, `公費請求額34`, `公費分本人負担11`, `公費分本人負担12`, `公費分本人負担13`, `公費分本人負担"& _ 
                "14`, `公費分本人負担21`, `公費分本人負担22`, `公費分本人負担23`, `公費分本人負担24`, `公費分本人負担31`, `公費分本人負担32`, `公費分本人負担33`, `公費分"& _ 
                "本人負担34`, `事業費請求額合計`, `利用者負担額合計`, `公費請求額合計`, `公費分本人負担合計`, `枚中`, `枚目`) VALUES (?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Each parameter below is built from a name, an OleDbType, a size of 0 (the provider
            ' takes the size from the value) and a source column. During Update the adapter reads
            ' the named column of each added row into that parameter.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameter order is the binding. For example, 氏名 is the tenth column in the INSERT
            ' list and the tenth Add call, so an added row's 氏名 value fills the tenth ?. Swapping
            ' two Add lines would silently write each value into the other column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費1負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費1受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3受給者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3受給者番号"))
            ' 被保険者番号 is sent as WChar text, while the public-fund numbers above are sent as
            ' Integer. A change of column type in the table must be matched here, or the provider
            ' will try to convert and may fail.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("フリガナ", Global.System.Data.OleDb.OleDbType.WChar, 0, "フリガナ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "氏名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日元号", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日元号"))
            ' 生年月日 and the other day and period columns here are sent as WChar text, not as a date
            ' type. The row must hold values in the text form the table stores.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("要介護状態区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "要介護状態区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求事業者連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "請求事業者連絡先"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("下位語予防サービス計画", Global.System.Data.OleDb.OleDbType.WChar, 0, "下位語予防サービス計画"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防サービス計画事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護予防サービス計画事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防サービス計画事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護予防サービス計画事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給開始日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給開始日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給中止日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給中止日"))
            ' 住所地特例対象者 is the only Boolean parameter. A DBNull value in the row is passed through
            ' as a database null.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("住所地特例対象者", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "住所地特例対象者"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス種類1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス種類2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス種類3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス種類4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("名称1", Global.System.Data.OleDb.OleDbType.WChar, 0, "名称1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("名称2", Global.System.Data.OleDb.OleDbType.WChar, 0, "名称2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("名称3", Global.System.Data.OleDb.OleDbType.WChar, 0, "名称3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("名称4", Global.System.Data.OleDb.OleDbType.WChar, 0, "名称4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス実日数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス実日数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス実日数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス実日数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス実日数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス実日数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス実日数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス実日数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計画単位数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計画単位数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計画単位数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計画単位数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計画単位数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計画単位数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計画単位数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計画単位数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象単位数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象単位数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象単位数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象単位数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象単位数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象単位数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象単位数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象単位数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象外単位数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象外単位数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象外単位数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象外単位数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象外単位数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象外単位数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理対象外単位数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "限度額管理対象外単位数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付単位数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付単位数4"))
            ' The rate and ratio columns are sent as Single (single-precision float). A row value
            ' of 0.9 is stored as the nearest Single, 0.899999976…, so exact comparisons against
            ' these columns after a round trip can fail.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "保険給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費1給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費2給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費3給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1日数の割合", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費1日数の割合"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2日数の割合", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費2日数の割合"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3日数の割合", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費3日数の割合"))
            ' The two-digit suffixes run 11–14, 21–24 and 31–34. The first digit matches the
            ' 公費1/2/3 prefix used in the column names above, and the second digit matches the 1–4
            ' suffix of the service columns. The 公費請求額 and 公費分本人負担 groups below follow the same
            ' pattern.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数32", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数32"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数33", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数33"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分単位数34", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分単位数34"))
            ' 単位数単価1–4 are also Single, unlike the Integer amount columns around them, so
            ' fractional values survive the insert.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価1", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価2", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価3", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価4", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業費請求額1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "事業費請求額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業費請求額2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "事業費請求額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業費請求額3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "事業費請求額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業費請求額4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "事業費請求額4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額32", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額32"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額33", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額33"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額34", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額34"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担31"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担32", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担32"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担33", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担33"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担34", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担34"))
            ' The four total columns are sent as given in the row. Nothing here adds up the
            ' numbered columns, so the caller must set consistent totals before calling Update.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業費請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "事業費請求額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "利用者負担額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費請求額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費分本人負担合計"))
            ' 枚中 and 枚目 close the list. They must stay last here and last in the INSERT column
            ' list so that the final two placeholders bind to them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("枚中", Global.System.Data.OleDb.OleDbType.[Integer], 0, "枚中"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("枚目", Global.System.Data.OleDb.OleDbType.[Integer], 0, "枚目"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is only created, not opened. DataAdapter.Fill and Update open a
            ' closed connection themselves and close it again when they finish.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the application's settings, so changing the
            ' settings value changes the target of every adapter built afterwards. An adapter that
            ' already exists keeps its connection.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第二の三DataTable) As Integer
            ' When ClearBeforeFill is False, rows are added to what the table already holds. If
            ' the DataTable has no primary key, filling twice from a source of 5 rows leaves 10
            ' rows. With a key, the DataAdapter overwrites rows that have matching key values.
            ' Passing Nothing fails here with a NullReferenceException while ClearBeforeFill is
            ' True.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the number of rows the DataAdapter added or refreshed. An empty source table
            ' returns 0 and, after the clear above, leaves the DataTable empty.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第二の三DataTable) As Integer
            ' The DataAdapter sends each row according to its RowState: Added rows go through the
            ' insert command, and Unchanged rows are skipped. A Modified or Deleted row needs an
            ' update or delete command, none is set, so the DataAdapter throws
            ' InvalidOperationException. On success, inserted rows become Unchanged; for example,
            ' 3 added rows return 3, and a second call then returns 0.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' Saves only the table named 様式第二の三 inside the given DataSet; the other tables in it
            ' are not touched. The same RowState rules as the table overload apply.
            Return Me.Adapter.Update(dataSet, "様式第二の三")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Only the rows in the array are sent, in array order, under the same RowState rules.
            ' An empty array sends nothing and returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
