' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 介護記録マスタ,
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
    Partial Public Class 介護記録マスタTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created lazily by the Adapter getter and kept for the life of this component, so the
        ''' long command texts and the 179 parameters are built once per instance. WithEvents lets a
        ''' Handles clause in this class react to adapter events such as RowUpdating and RowUpdated.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Both commands share this one connection. It is Nothing until first needed, so
        ''' constructing the component neither reads settings nor opens the database.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Fill reads this to decide whether to empty the target table first. The constructor sets
        ''' it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' A caller that wants Fill to add to the rows already present must set this to False
            ' after construction.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Every public Fill and Update passes through this getter, so the first of them
                ' pays for InitAdapter. Because InitAdapter reads Me.Connection, it also creates
                ' the default connection when none was assigned.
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
                ' A connection assigned through the setter before the first call is used.
                ' Otherwise one is built from the settings and kept in the field.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before the Adapter access on the next line. If the adapter
                ' does not exist yet, that access runs InitAdapter, which reads this field through
                ' the getter, so the new commands get the new connection at once.
                Me._connection = value
                ' The adapter only ever has select and insert commands, so these two reassignments
                ' cover every command it can run.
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
            ' Only SelectCommand and InsertCommand are created. Update therefore saves rows only
            ' in the Added state, and a Modified or Deleted row makes the adapter throw
            ' InvalidOperationException, because it has no update or delete command to run.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' Reads the whole table with no WHERE or ORDER BY, so Fill loads every record in
            ' whatever order the provider returns. Fill matches these result columns to the typed
            ' table's columns by name.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, サービスコード, 時間帯, 入院有, 入院無, 入院年月日, 退院年月日, 外泊日数, 主傷病, 入所前の状況, 退所後の状況, 介護の型, 認定要否1, 認定要否2, 申請"& _ 
                "中, 実施年月, 届出年月日, 区分支給限度基準額, 指定居宅特定施設入居者生活介護費, 介護予防特定施設入居者生活介護費, 限度額適用期間開始, 限度額適用期間終了, 限度額管理期間開始, 限度額管"& _ 
                "理期間終了, 計1, 計2, 計3, 計4, 計5, 計6, 計7, 計8, 計9, 計10, 計11, 計12, 計13, 計14, 計15, 計16, 計17, 計18, 計19, 計20, 計2"& _ 
                "1, 計22, 計23, 計24, 計25, 計26, 計27, 計28, 計29, 計30, 計31, 実1, 実2, 実3, 実4, 実5, 実6, 実7, 実8, 実9, 実10, 実11, 実"& _ 
                "12, 実13, 実14, 実15, 実16, 実17, 実18, 実19, 実20, 実21, 実22, 実23, 実24, 実25, 実26, 実27, 実28, 実29, 実30, 実31, 予"& _ 
                "定計, サービス識別, 基準該当, 緊急時診療有, 緊急時診療無, 単位数単価, 緊急時傷病名1, 緊急時傷病名2, 緊急時傷病名3, 緊急時治療開始月日1, 緊急時治療開始月日2, 緊急時治療開始月"& _ 
                "日3, リハビリテーション, 処置, 手術, 麻酔, 放射線治療, 往診日数, 医療機関名往診, 通院日数, 医療機関名通院, 摘要, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 特定診療傷病名"& _ 
                ", 識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5, 回数1, 回数2, 回数3, 回数4, 回数5, 特定診療摘要, 低所得者対策, 認識番号, 特定診療の内容, 特定診療単位数"& _ 
                ", 回数, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価"& _ 
                "3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険"& _ 
                "分3, 保険分4, 公費日数1, 公費日数2, 公費日数3, 公費日数4, 公費分1, 公費分2, 公費分3, 公費分4, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用"& _ 
                "額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 特定診療有, 特定診療無, 旧措置入所者特例 FROM 介護記録マスタ"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The ? placeholders bind by position, so the nth ? receives the nth parameter added
            ' below. The column names, the number of ? marks and the Parameters.Add calls must
            ' therefore change together. With 179 parameters, the 25th ? gets 計1 and the 179th
            ' gets 旧措置入所者特例.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `介護記録マスタ` (`整理番号`, `サービスコード`, `時間帯`, `入院有`, `入院無`, `入院年月日`, `退院年月日`, `外泊日数`, `主傷病`, `入所前"& _ 
                "の状況`, `退所後の状況`, `介護の型`, `認定要否1`, `認定要否2`, `申請中`, `実施年月`, `届出年月日`, `区分支給限度基準額`, `指定居宅特定施設入居者生活介護費`, `"& _ 
                "介護予防特定施設入居者生活介護費`, `限度額適用期間開始`, `限度額適用期間終了`, `限度額管理期間開始`, `限度額管理期間終了`, `計1`, `計2`, `計3`, `計4`, `計5`,"& _ 
                " `計6`, `計7`, `計8`, `計9`, `計10`, `計11`, `計12`, `計13`, `計14`, `計15`, `計16`, `計17`, `計18`, `計19`, `計20`"& _ 
                ", `計21`, `計22`, `計23`, `計24`, `計25`, `計26`, `計27`, `計28`, `計29`, `計30`, `計31`, `実1`, `実2`, `実3`, `実4"& _ 
                "`, `実5`, `実6`, `実7`, `実8`, `実9`, `実10`, `実11`, `実12`, `実13`, `実14`, `実15`, `実16`, `実17`, `実18`, `実19"& _ 
                "`, `実20`, `実21`, `実22`, `実23`, `実24`, `実25`, `実26`, `実27`, `実28`, `実29`, `実30`, `実31`, `予定計`, `サービス識"& _ 
                "別`, `基準該当`, `緊急時診療有`, `緊急時診療無`, `単位数単価`, `緊急時傷病名1`, `緊急時傷病名2`, `緊急時傷病名3`, `緊急時治療開始月日1`, `緊急時治療開始月日2`"& _ 
                ", `緊急時治療開始月日3`, `リハビリテーション`, `処置`, `手術`, `麻酔`, `放射線治療`, `往診日数`, `医療機関名往診`, `通院日数`, `医療機関名通院`, `摘要`, "& _ 
                "`摘要1`, `摘要2`, `摘要3`, `摘要4`, `摘要5`, `特定診療傷病名`, `識別番号1`, `識別番号2`, `識別番号3`, `識別番号4`, `識別番号5`, `回数1`, `回"& _ 
                "数2`, `回数3`, `回数4`, `回数5`, `特定診療摘要`, `低所得者対策`, `認識番号`, `特定診療の内容`, `特定診療単位数`, `回数`, `サービス内容1`, `サービス内容"& _ 
                "2`, `サービス内容3`, `サービス内容4`, `サービスコード1`, `サービスコード2`, `サービスコード3`, `サービスコード4`, `費用単価1`, `費用単価2`, `費用単価3`,"& _ 
                " `費用単価4`, `負担限度額1`, `負担限度額2`, `負担限度額3`, `負担限度額4`, `日数1`, `日数2`, `日数3`, `日数4`, `費用額1`, `費用額2`, `費用額3`"& _ 
                ", `費用額4`, `保険分1`, `保険分2`, `保険分3`, `保険分4`, `公費日数1`, `公費日数2`, `公費日数3`, `公費日数4`, `公費分1`, `公費分2`, `公費分3`"& _ 
                ", `公費分4`, `利用者負担額1`, `利用者負担額2`, `利用者負担額3`, `利用者負担額4`, `費用額合計`, `公費分合計`, `利用者負担額合計`, `保険分請求額`, `公費分請求"& _ 
                "額`, `公費分本人負担月額`, `特定診療有`, `特定診療無`, `旧措置入所者特例`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' The string above is sent as SQL text. The names given to the parameters below play
            ' no part in binding; only their order counts.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter below has a name, an OleDbType that sets how its value is converted,
            ' size 0 so the provider sizes it from the value, and a source column so Update copies
            ' that column's current value from each Added row. A DBNull value goes to the database
            ' as NULL. Position 1 is 整理番号, sent as a 32-bit integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("時間帯", Global.System.Data.OleDb.OleDbType.WChar, 0, "時間帯"))
            ' 入院有 and 入院無 (positions 4 and 5) are two separate Boolean parameters. Each is sent as
            ' its own flag, and nothing here relates one to the other, so whatever the row holds
            ' in both is stored.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入院有", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "入院有"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入院無", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "入院無"))
            ' Positions 6 and 7 are sent as text, not as dates. Unlike 届出年月日 at position 17, they
            ' get no date conversion, so the stored value is exactly the string in the row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入院年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "入院年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退院年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "退院年月日"))
            ' 外泊日数 at position 8 is a 32-bit integer. A row value outside -2,147,483,648 to
            ' 2,147,483,647 cannot be converted, and the insert for that row throws.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("外泊日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "外泊日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("主傷病", Global.System.Data.OleDb.OleDbType.WChar, 0, "主傷病"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所前の状況", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所前の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所後の状況", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所後の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護の型", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護の型"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定要否1", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定要否1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定要否2", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定要否2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("申請中", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "申請中"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            ' Position 17 is sent with OleDbType.Date, so the row value must convert to a date and
            ' time. A value that cannot be converted makes the insert throw.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("届出年月日", Global.System.Data.OleDb.OleDbType.[Date], 0, "届出年月日"))
            ' Positions 18 to 20 are 32-bit integers and carry no fractional part. The money-like
            ' columns from position 92 on use Currency instead.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("区分支給限度基準額", Global.System.Data.OleDb.OleDbType.[Integer], 0, "区分支給限度基準額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("指定居宅特定施設入居者生活介護費", Global.System.Data.OleDb.OleDbType.[Integer], 0, "指定居宅特定施設入居者生活介護費"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護費", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護費"))
            ' Positions 21 to 24 are four Date parameters sent independently. No ordering between
            ' them is checked here.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額適用期間開始", Global.System.Data.OleDb.OleDbType.[Date], 0, "限度額適用期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額適用期間終了", Global.System.Data.OleDb.OleDbType.[Date], 0, "限度額適用期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理期間開始", Global.System.Data.OleDb.OleDbType.[Date], 0, "限度額管理期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("限度額管理期間終了", Global.System.Data.OleDb.OleDbType.[Date], 0, "限度額管理期間終了"))
            ' 計1 through 計31 take positions 25 to 55 in order, each a 32-bit integer. Adding or
            ' removing one shifts every later ? by one, so the column list must change at the same
            ' place.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計5", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計6", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計6"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計7", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計7"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計8", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計8"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計9", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計9"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計10", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計10"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計15", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計15"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計16", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計16"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計17", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計17"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計18", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計18"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計19", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計19"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計20", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計20"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計25", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計25"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計26", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計26"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計27", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計27"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計28", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計28"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計29", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計29"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計30", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計30"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("計31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "計31"))
            ' 実1 through 実31 take positions 56 to 86, again as 32-bit integers. 実1 is the 56th ?
            ' because the 31 計 parameters come before it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実5", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実6", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実6"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実7", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実7"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実8", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実8"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実9", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実9"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実10", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実10"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実11", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実13", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実14", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実15", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実15"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実16", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実16"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実17", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実17"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実18", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実18"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実19", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実19"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実20", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実20"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実21", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実21"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実22", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実22"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実23", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実23"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実24", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実24"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実25", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実25"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実26", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実26"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実27", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実27"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実28", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実28"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実29", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実29"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実30", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実30"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実31", Global.System.Data.OleDb.OleDbType.[Integer], 0, "実31"))
            ' 予定計 at position 87 is the only SmallInt parameter, a 16-bit integer limited to
            ' -32,768 to 32,767. A row value such as 40,000 cannot be converted and the insert for
            ' that row throws, although the 計 and 実 parameters beside it allow far larger numbers.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("予定計", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "予定計"))
            ' Positions 88 and 89 are text. Size 0 fixes no length on the client, so a string
            ' longer than the column allows is left to the provider to handle.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス識別", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス識別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("基準該当", Global.System.Data.OleDb.OleDbType.WChar, 0, "基準該当"))
            ' 緊急時診療有 and 緊急時診療無 at positions 90 and 91 are another pair of separate Boolean
            ' parameters, sent as the row holds them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時診療有", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "緊急時診療有"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時診療無", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "緊急時診療無"))
            ' 単位数単価 at position 92 is the first Currency parameter. Its value is converted to a
            ' 64-bit integer scaled by 10,000, so 10.14 travels as 101,400 and at most four
            ' decimal places are kept.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "単位数単価"))
            ' Positions 93 to 98 are six text parameters. The three 緊急時治療開始月日 values are strings,
            ' not dates, so no date checking happens here.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始月日1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始月日1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始月日2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始月日2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始月日3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始月日3"))
            ' Positions 99 to 103 are integers. 往診日数 and 通院日数 follow at 104 and 106, each followed
            ' by a text parameter at 105 and 107.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("処置", Global.System.Data.OleDb.OleDbType.[Integer], 0, "処置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("手術", Global.System.Data.OleDb.OleDbType.[Integer], 0, "手術"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("麻酔", Global.System.Data.OleDb.OleDbType.[Integer], 0, "麻酔"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("放射線治療", Global.System.Data.OleDb.OleDbType.[Integer], 0, "放射線治療"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("往診日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "往診日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医療機関名往診", Global.System.Data.OleDb.OleDbType.WChar, 0, "医療機関名往診"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通院日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通院日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医療機関名通院", Global.System.Data.OleDb.OleDbType.WChar, 0, "医療機関名通院"))
            ' 摘要 at position 108 and 摘要1 to 摘要5 at 109 to 113 are six separate text parameters.
            ' 特定診療傷病名 follows at 114.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要1", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要2", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要3", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要4", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要5", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療傷病名", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定診療傷病名"))
            ' 識別番号1 to 識別番号5 (115 to 119) are text, and 回数1 to 回数5 (120 to 124) are integers. Each
            ' is sent independently, exactly as the row holds it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号1", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号2", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号3", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号4", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("識別番号5", Global.System.Data.OleDb.OleDbType.WChar, 0, "識別番号5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数5", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定診療摘要"))
            ' 低所得者対策 at position 126 is a single Boolean, between the text parameters 特定診療摘要 at
            ' 125 and 認識番号 at 127.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("低所得者対策", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "低所得者対策"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認識番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "認識番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療の内容", Global.System.Data.OleDb.OleDbType.WChar, 0, "特定診療の内容"))
            ' 特定診療単位数 and 回数 (129 and 130) are integers. The plain 回数 is a parameter separate from
            ' 回数1 to 回数5, so a row must supply it on its own.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定診療単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数"))
            ' From here the parameters come in contiguous groups of four, numbered 1 to 4: サービス内容
            ' at 131 to 134, then サービスコード at 135 to 138, both text. Member n of a group sits at
            ' the group's first position plus n minus 1.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容1", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容2", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容3", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容4", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード1", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード2", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード3", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード4", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード4"))
            ' 費用単価1 to 4 (139 to 142) and 負担限度額1 to 4 (143 to 146) are Currency. For example,
            ' 負担限度額3 is at 143 + 3 - 1 = 145.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価1", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価2", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価3", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用単価4", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用単価4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("負担限度額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "負担限度額4"))
            ' 日数1 to 4 (147 to 150) are 32-bit integers placed between two Currency groups. The
            ' insert neither computes nor checks them; it copies whatever the row holds.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "日数4"))
            ' 費用額1 to 4 (151 to 154) and 保険分1 to 4 (155 to 158) are Currency and are copied from
            ' the row as they are. This adapter does no arithmetic between groups, so any derived
            ' amounts must already be in the row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分1", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分2", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分3", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分4", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分4"))
            ' 公費日数1 to 4 (159 to 162) are integers. 公費分1 to 4, at 163 to 166, are Currency.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数4", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分1", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分2", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分3", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分4", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分4"))
            ' 利用者負担額1 to 4 at 167 to 170 are the last numbered group. Single values follow.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額1", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額2", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額3", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額4", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額4"))
            ' 費用額合計, 公費分合計 and 利用者負担額合計 (171 to 173) are stored as given. The adapter does not add
            ' up the numbered amounts above, so a total that differs from them is saved unchanged.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("費用額合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "費用額合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担額合計", Global.System.Data.OleDb.OleDbType.Currency, 0, "利用者負担額合計"))
            ' Positions 174 to 176 are the last Currency parameters. The type's range is
            ' ±922,337,203,685,477.5807, far beyond the 32-bit Integer parameters.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険分請求額", Global.System.Data.OleDb.OleDbType.Currency, 0, "保険分請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分請求額", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費分本人負担月額", Global.System.Data.OleDb.OleDbType.Currency, 0, "公費分本人負担月額"))
            ' 特定診療有 and 特定診療無 (177 and 178) are the last pair of Boolean parameters, each sent
            ' independently.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療有", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "特定診療有"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定診療無", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "特定診療無"))
            ' 旧措置入所者特例 is the 179th and last parameter, matching the last column and the last ? of
            ' the INSERT. Adding a parameter after it without a matching ? and column breaks the
            ' positional binding.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("旧措置入所者特例", Global.System.Data.OleDb.OleDbType.WChar, 0, "旧措置入所者特例"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' Each instance makes its own connection object from this setting. Only the string is
            ' set here; the connection is opened when Fill or Update needs it.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタDataTable) As Integer
            ' Clear removes every row, including rows added but not yet saved. Those changes are
            ' lost unless Update ran first.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens a closed connection and closes it afterwards, and leaves an
            ' already open connection open. The result counts rows added or refreshed, so an empty
            ' table returns 0.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタDataTable) As Integer
            ' Runs the insert for each Added row and returns how many were saved. Saved rows are
            ' marked Unchanged, so a second Update right after inserts nothing.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' Saves only the DataSet table named 介護記録マスタ and leaves other tables alone. If no such
            ' table exists, the adapter throws InvalidOperationException.
            Return Me.Adapter.Update(dataSet, "介護記録マスタ")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Saves just the rows passed in, so a caller can insert part of a table. An empty
            ' array returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
