' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護記録マスタ that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for 介護記録マスタ row changes. It has the same shape as the 介護記録サブ handler, but
    ''' the event types differ, so a handler written for one table can't be attached to the other's
    ''' event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護記録マスタRowChangeEventHandler(ByVal sender As Object, ByVal e As 介護記録マスタRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護記録マスタRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Captured once in the constructor and exposed only through the read-only Row property, so
        ''' a handler can't swap the row an event reports.
        ''' </summary>
        Private eventRow As 介護記録マスタRow
        
        ''' <summary>
        ''' Tells handlers what happened to the row, for example Add, Change, Delete, Commit or
        ''' Rollback. It is whatever value the raiser passed in.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護記録マスタRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null check is made, so a Nothing row is kept and handed back by Row as is.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護記録マスタRow
            Get
                ' Returns the reference passed to the constructor, so changes made through it land
                ' on that same row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Handlers usually branch on this value. Commit and Rollback report that pending
                ' changes were accepted or rejected, not that a field was edited.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 介護記録マスタDataTable
        
        ''' <summary>
        ''' DataColumn handle for 整理番号. Like every column field in this class, it stays Nothing
        ''' until something assigns it, and its accessor returns it without a check.
        ''' </summary>
        Private column整理番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for the unsuffixed サービスコード column. This is a different column from サービスコード1 to
        ''' サービスコード4 further down, so code meaning one of the numbered ones must not use this field.
        ''' </summary>
        Private columnサービスコード As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 時間帯, returned unchanged by 時間帯Column.
        ''' </summary>
        Private column時間帯 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 入院有 and 入院無 are two separate columns with separate handles. Reading or writing one has
        ''' no effect on the other.
        ''' </summary>
        Private column入院有 As Global.System.Data.DataColumn
        
        Private column入院無 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 入院年月日 and 退院年月日 are held independently. Any ordering between the two dates is up to the
        ''' code that fills the row.
        ''' </summary>
        Private column入院年月日 As Global.System.Data.DataColumn
        
        Private column退院年月日 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 外泊日数, a single column with no suffix run.
        ''' </summary>
        Private column外泊日数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 主傷病.
        ''' </summary>
        Private column主傷病 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 入所前の状況 and the next field, 退所後の状況, are separate columns with their own accessors.
        ''' </summary>
        Private column入所前の状況 As Global.System.Data.DataColumn
        
        Private column退所後の状況 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 介護の型.
        ''' </summary>
        Private column介護の型 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 認定要否1 and 認定要否2 are two distinct columns. The digit is part of the column's own
        ''' identity, not an index into a single column.
        ''' </summary>
        Private column認定要否1 As Global.System.Data.DataColumn
        
        Private column認定要否2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 申請中.
        ''' </summary>
        Private column申請中 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 実施年月, exposed through 実施年月Column.
        ''' </summary>
        Private column実施年月 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 届出年月日.
        ''' </summary>
        Private column届出年月日 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 区分支給限度基準額.
        ''' </summary>
        Private column区分支給限度基準額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 指定居宅特定施設入居者生活介護費 and 介護予防特定施設入居者生活介護費 are two independent column handles, each with its
        ''' own accessor.
        ''' </summary>
        Private column指定居宅特定施設入居者生活介護費 As Global.System.Data.DataColumn
        
        Private column介護予防特定施設入居者生活介護費 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 限度額適用期間 start and end handles and the two 限度額管理期間 handles below are four separate
        ''' columns. The names pair a start with an end, but nothing in these fields links the
        ''' values or checks their order.
        ''' </summary>
        Private column限度額適用期間開始 As Global.System.Data.DataColumn
        
        Private column限度額適用期間終了 As Global.System.Data.DataColumn
        
        Private column限度額管理期間開始 As Global.System.Data.DataColumn
        
        Private column限度額管理期間終了 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 計1 through 計31 are thirty-one separate DataColumn fields, each with its own accessor.
        ''' There is no array or indexer over them, so code that walks the whole run must name each
        ''' one.
        ''' </summary>
        Private column計1 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Second of the 計 run. Like the rest, it is a plain field returned by its matching
        ''' accessor.
        ''' </summary>
        Private column計2 As Global.System.Data.DataColumn
        
        Private column計3 As Global.System.Data.DataColumn
        
        Private column計4 As Global.System.Data.DataColumn
        
        Private column計5 As Global.System.Data.DataColumn
        
        Private column計6 As Global.System.Data.DataColumn
        
        Private column計7 As Global.System.Data.DataColumn
        
        Private column計8 As Global.System.Data.DataColumn
        
        Private column計9 As Global.System.Data.DataColumn
        
        Private column計10 As Global.System.Data.DataColumn
        
        Private column計11 As Global.System.Data.DataColumn
        
        Private column計12 As Global.System.Data.DataColumn
        
        Private column計13 As Global.System.Data.DataColumn
        
        Private column計14 As Global.System.Data.DataColumn
        
        Private column計15 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The middle of the 計 run follows the same one-field-one-accessor pattern, with nothing
        ''' shared between neighbours.
        ''' </summary>
        Private column計16 As Global.System.Data.DataColumn
        
        Private column計17 As Global.System.Data.DataColumn
        
        Private column計18 As Global.System.Data.DataColumn
        
        Private column計19 As Global.System.Data.DataColumn
        
        Private column計20 As Global.System.Data.DataColumn
        
        Private column計21 As Global.System.Data.DataColumn
        
        Private column計22 As Global.System.Data.DataColumn
        
        Private column計23 As Global.System.Data.DataColumn
        
        Private column計24 As Global.System.Data.DataColumn
        
        Private column計25 As Global.System.Data.DataColumn
        
        Private column計26 As Global.System.Data.DataColumn
        
        Private column計27 As Global.System.Data.DataColumn
        
        Private column計28 As Global.System.Data.DataColumn
        
        Private column計29 As Global.System.Data.DataColumn
        
        Private column計30 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Last of the 計 run. No field exists for a suffix above 31, so anything choosing a 計
        ''' column by number must stay within 1 to 31.
        ''' </summary>
        Private column計31 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 実1 through 実31 repeat the 計 run's thirty-one suffixes as another set of separate fields
        ''' with no indexer. A 実 column and the 計 column with the same suffix are still distinct
        ''' columns.
        ''' </summary>
        Private column実1 As Global.System.Data.DataColumn
        
        Private column実2 As Global.System.Data.DataColumn
        
        Private column実3 As Global.System.Data.DataColumn
        
        Private column実4 As Global.System.Data.DataColumn
        
        Private column実5 As Global.System.Data.DataColumn
        
        Private column実6 As Global.System.Data.DataColumn
        
        Private column実7 As Global.System.Data.DataColumn
        
        Private column実8 As Global.System.Data.DataColumn
        
        Private column実9 As Global.System.Data.DataColumn
        
        Private column実10 As Global.System.Data.DataColumn
        
        Private column実11 As Global.System.Data.DataColumn
        
        Private column実12 As Global.System.Data.DataColumn
        
        Private column実13 As Global.System.Data.DataColumn
        
        Private column実14 As Global.System.Data.DataColumn
        
        Private column実15 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Middle of the 実 run, returned by 実16Column like the others.
        ''' </summary>
        Private column実16 As Global.System.Data.DataColumn
        
        Private column実17 As Global.System.Data.DataColumn
        
        Private column実18 As Global.System.Data.DataColumn
        
        Private column実19 As Global.System.Data.DataColumn
        
        Private column実20 As Global.System.Data.DataColumn
        
        Private column実21 As Global.System.Data.DataColumn
        
        Private column実22 As Global.System.Data.DataColumn
        
        Private column実23 As Global.System.Data.DataColumn
        
        Private column実24 As Global.System.Data.DataColumn
        
        Private column実25 As Global.System.Data.DataColumn
        
        Private column実26 As Global.System.Data.DataColumn
        
        Private column実27 As Global.System.Data.DataColumn
        
        Private column実28 As Global.System.Data.DataColumn
        
        Private column実29 As Global.System.Data.DataColumn
        
        Private column実30 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Last of the 実 run at suffix 31, matching 計31.
        ''' </summary>
        Private column実31 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 予定計 is a single column, separate from both the 計 run and the 実 run.
        ''' </summary>
        Private column予定計 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for サービス識別.
        ''' </summary>
        Private columnサービス識別 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 基準該当.
        ''' </summary>
        Private column基準該当 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 緊急時診療有 and 緊急時診療無 are separate handles, like the 入院 pair, so setting one does not clear
        ''' the other.
        ''' </summary>
        Private column緊急時診療有 As Global.System.Data.DataColumn
        
        Private column緊急時診療無 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 単位数単価.
        ''' </summary>
        Private column単位数単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 緊急時傷病名1 to 3 and 緊急時治療開始月日1 to 3 use the same three suffixes. The fields themselves
        ''' carry no link between entries with matching suffixes.
        ''' </summary>
        Private column緊急時傷病名1 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名2 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the three 緊急時治療開始月日 handles.
        ''' </summary>
        Private column緊急時治療開始月日1 As Global.System.Data.DataColumn
        
        Private column緊急時治療開始月日2 As Global.System.Data.DataColumn
        
        Private column緊急時治療開始月日3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' リハビリテーション, 処置, 手術, 麻酔 and 放射線治療 are five independent column handles, each read through
        ''' its own accessor.
        ''' </summary>
        Private columnリハビリテーション As Global.System.Data.DataColumn
        
        Private column処置 As Global.System.Data.DataColumn
        
        Private column手術 As Global.System.Data.DataColumn
        
        Private column麻酔 As Global.System.Data.DataColumn
        
        Private column放射線治療 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 往診日数 pairs by name with 医療機関名往診, as 通院日数 does with 医療機関名通院. Each of these four is its
        ''' own column.
        ''' </summary>
        Private column往診日数 As Global.System.Data.DataColumn
        
        Private column医療機関名往診 As Global.System.Data.DataColumn
        
        Private column通院日数 As Global.System.Data.DataColumn
        
        Private column医療機関名通院 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The unsuffixed 摘要 is a column in its own right, distinct from 摘要1 to 摘要5 that follow.
        ''' The numbered ones are not pieces of it.
        ''' </summary>
        Private column摘要 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the five numbered 摘要 handles.
        ''' </summary>
        Private column摘要1 As Global.System.Data.DataColumn
        
        Private column摘要2 As Global.System.Data.DataColumn
        
        Private column摘要3 As Global.System.Data.DataColumn
        
        Private column摘要4 As Global.System.Data.DataColumn
        
        Private column摘要5 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 特定診療傷病名.
        ''' </summary>
        Private column特定診療傷病名 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 識別番号1 to 5 and 回数1 to 5 form two runs of five that share suffixes. Like the other runs,
        ''' they are plain fields with no collection over them.
        ''' </summary>
        Private column識別番号1 As Global.System.Data.DataColumn
        
        Private column識別番号2 As Global.System.Data.DataColumn
        
        Private column識別番号3 As Global.System.Data.DataColumn
        
        Private column識別番号4 As Global.System.Data.DataColumn
        
        Private column識別番号5 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the five numbered 回数 handles. These are separate from the unsuffixed 回数 further
        ''' down.
        ''' </summary>
        Private column回数1 As Global.System.Data.DataColumn
        
        Private column回数2 As Global.System.Data.DataColumn
        
        Private column回数3 As Global.System.Data.DataColumn
        
        Private column回数4 As Global.System.Data.DataColumn
        
        Private column回数5 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 特定診療摘要, separate from the 摘要 columns.
        ''' </summary>
        Private column特定診療摘要 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 低所得者対策.
        ''' </summary>
        Private column低所得者対策 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 認識番号 is a different column from the five 識別番号 fields, and the two names differ.
        ''' </summary>
        Private column認識番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 特定診療の内容 and 特定診療単位数 are two separate handles.
        ''' </summary>
        Private column特定診療の内容 As Global.System.Data.DataColumn
        
        Private column特定診療単位数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Unsuffixed 回数, distinct from 回数1 to 回数5 above.
        ''' </summary>
        Private column回数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' From here, ten runs of four share the suffixes 1 to 4: サービス内容, サービスコード, 費用単価, 負担限度額, 日数,
        ''' 費用額, 保険分, 公費日数, 公費分 and 利用者負担額. Each entry is its own field.
        ''' </summary>
        Private columnサービス内容1 As Global.System.Data.DataColumn
        
        Private columnサービス内容2 As Global.System.Data.DataColumn
        
        Private columnサービス内容3 As Global.System.Data.DataColumn
        
        Private columnサービス内容4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' サービスコード1 to 4 are distinct from the unsuffixed サービスコード at the top of the field list.
        ''' </summary>
        Private columnサービスコード1 As Global.System.Data.DataColumn
        
        Private columnサービスコード2 As Global.System.Data.DataColumn
        
        Private columnサービスコード3 As Global.System.Data.DataColumn
        
        Private columnサービスコード4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 費用単価 handles.
        ''' </summary>
        Private column費用単価1 As Global.System.Data.DataColumn
        
        Private column費用単価2 As Global.System.Data.DataColumn
        
        Private column費用単価3 As Global.System.Data.DataColumn
        
        Private column費用単価4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 負担限度額 handles.
        ''' </summary>
        Private column負担限度額1 As Global.System.Data.DataColumn
        
        Private column負担限度額2 As Global.System.Data.DataColumn
        
        Private column負担限度額3 As Global.System.Data.DataColumn
        
        Private column負担限度額4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 日数 handles. These are separate from the 公費日数 run further down.
        ''' </summary>
        Private column日数1 As Global.System.Data.DataColumn
        
        Private column日数2 As Global.System.Data.DataColumn
        
        Private column日数3 As Global.System.Data.DataColumn
        
        Private column日数4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 費用額 handles.
        ''' </summary>
        Private column費用額1 As Global.System.Data.DataColumn
        
        Private column費用額2 As Global.System.Data.DataColumn
        
        Private column費用額3 As Global.System.Data.DataColumn
        
        Private column費用額4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 保険分 handles.
        ''' </summary>
        Private column保険分1 As Global.System.Data.DataColumn
        
        Private column保険分2 As Global.System.Data.DataColumn
        
        Private column保険分3 As Global.System.Data.DataColumn
        
        Private column保険分4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 公費日数 handles.
        ''' </summary>
        Private column公費日数1 As Global.System.Data.DataColumn
        
        Private column公費日数2 As Global.System.Data.DataColumn
        
        Private column公費日数3 As Global.System.Data.DataColumn
        
        Private column公費日数4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 公費分 handles.
        ''' </summary>
        Private column公費分1 As Global.System.Data.DataColumn
        
        Private column公費分2 As Global.System.Data.DataColumn
        
        Private column公費分3 As Global.System.Data.DataColumn
        
        Private column公費分4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the four 利用者負担額 handles.
        ''' </summary>
        Private column利用者負担額1 As Global.System.Data.DataColumn
        
        Private column利用者負担額2 As Global.System.Data.DataColumn
        
        Private column利用者負担額3 As Global.System.Data.DataColumn
        
        Private column利用者負担額4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 費用額合計, 公費分合計 and 利用者負担額合計 are single columns beside the four-way runs with the same
        ''' stems. Holding these handles computes nothing.
        ''' </summary>
        Private column費用額合計 As Global.System.Data.DataColumn
        
        Private column公費分合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 保険分請求額.
        ''' </summary>
        Private column保険分請求額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 公費分請求額.
        ''' </summary>
        Private column公費分請求額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 公費分本人負担月額.
        ''' </summary>
        Private column公費分本人負担月額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 特定診療有 and 特定診療無 are the columns behind the two Boolean properties of 介護記録マスタRow. Those
        ''' getters reach the columns through the table's 特定診療有Column and 特定診療無Column members.
        ''' </summary>
        Private column特定診療有 As Global.System.Data.DataColumn
        
        Private column特定診療無 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for 旧措置入所者特例, the last column field.
        ''' </summary>
        Private column旧措置入所者特例 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' Builds an empty table named 介護記録マスタ and runs the column setup inside a BeginInit and
            ' EndInit bracket.
            MyBase.New
            ' DataSet.Tables finds this table by exactly this string, so changing the literal
            ' breaks every lookup by name.
            Me.TableName = "介護記録マスタ"
            ' BeginInit puts the table into initialization mode, during which DataTable defers
            ' some setup work until EndInit.
            Me.BeginInit
            ' The column fields stay Nothing until assigned. InitClass runs inside the bracket, so
            ' the table leaves initialization mode with that setup already done.
            Me.InitClass
            ' EndInit must pair with BeginInit; without it, the table would stay in initialization
            ' mode.
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Builds a typed table from an existing DataTable's name and settings. No columns,
            ' rows or constraints are copied here.
            MyBase.New
            ' Takes the source's name, whatever it is, instead of the literal used by the
            ' parameterless constructor.
            Me.TableName = table.TableName
            ' table.DataSet must be non-null, because each comparison dereferences it. A table
            ' that belongs to no DataSet throws NullReferenceException at this line.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' CaseSensitive is copied only when the source table overrode its DataSet's value.
                ' A table that simply followed its DataSet therefore keeps following whichever
                ' DataSet the new table joins.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Cultures are compared by ToString, which yields the culture name. For example, a
            ' table at en-US in a DataSet at ja-JP gives "en-US" <> "ja-JP", so Locale is copied;
            ' equal names leave it inherited.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: it is copied only when the table's own value
            ' differs from its DataSet's.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied without any comparison, whatever its value, including an empty one.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only presizes row storage and sets no upper limit. Copying a value
            ' such as 50 reserves room without capping the table.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                ' Returns the stored handle itself, with no null check. Row code indexes rows with
                ' these handles, as 介護記録マスタRow does below, and a DataRow indexer given Nothing
                ' throws ArgumentNullException.
                Return Me.column整理番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコードColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the unsuffixed サービスコード handle, not any of サービスコード1 to 4.
                Return Me.columnサービスコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 時間帯Column() As Global.System.Data.DataColumn
            Get
                ' Read-only accessor, so callers can't replace the handle. The DataColumn it
                ' returns is still the live column of this table.
                Return Me.column時間帯
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入院有Column() As Global.System.Data.DataColumn
            Get
                ' Returns only the 入院有 handle. Code that needs both flags must also read
                ' 入院無Column.
                Return Me.column入院有
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入院無Column() As Global.System.Data.DataColumn
            Get
                ' Counterpart of 入院有Column, backed by a separate field.
                Return Me.column入院無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入院年月日Column() As Global.System.Data.DataColumn
            Get
                ' Returns the admission-date handle. Its pairing with 退院年月日Column exists only in
                ' the names.
                Return Me.column入院年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退院年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退院年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外泊日数Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 外泊日数 handle as stored.
                Return Me.column外泊日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 主傷病Column() As Global.System.Data.DataColumn
            Get
                Return Me.column主傷病
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所前の状況Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所前の状況
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所後の状況Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所後の状況
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護の型Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 介護の型 handle as stored.
                Return Me.column介護の型
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定要否1Column() As Global.System.Data.DataColumn
            Get
                ' 認定要否1Column and 認定要否2Column return two different columns, not two views of one.
                Return Me.column認定要否1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定要否2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定要否2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 申請中Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 申請中 handle as stored.
                Return Me.column申請中
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 実施年月 handle as stored.
                Return Me.column実施年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 届出年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column届出年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 区分支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 区分支給限度基準額 handle as stored.
                Return Me.column区分支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 指定居宅特定施設入居者生活介護費Column() As Global.System.Data.DataColumn
            Get
                Return Me.column指定居宅特定施設入居者生活介護費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護費Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間開始Column() As Global.System.Data.DataColumn
            Get
                ' Start handle of the 限度額適用期間 pair. The end handle comes from 限度額適用期間終了Column.
                Return Me.column限度額適用期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理期間開始Column() As Global.System.Data.DataColumn
            Get
                ' Start handle of the 限度額管理期間 pair, separate from the 適用期間 pair above.
                Return Me.column限度額管理期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理期間終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計1Column() As Global.System.Data.DataColumn
            Get
                ' First of the thirty-one 計 accessors, 計1Column through 計31Column. With no
                ' indexer, a loop over the run has to call each one by name.
                Return Me.column計1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計7Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計8Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計9Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計10Column() As Global.System.Data.DataColumn
            Get
                ' 計10Column follows the same pattern. Note that 計10 and 計1 are unrelated fields
                ' despite the shared leading digit.
                Return Me.column計10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計16Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計17Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計18Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計19Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計20Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計25Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計26Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計27Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計28Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計29Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計30Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計31Column() As Global.System.Data.DataColumn
            Get
                ' Last 計 accessor. There is no 計32Column, so suffix numbers above 31 have nothing
                ' to map to.
                Return Me.column計31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実1Column() As Global.System.Data.DataColumn
            Get
                ' First of the thirty-one 実 accessors. They run in step with the 計 accessors
                ' suffix by suffix, but each returns its own column.
                Return Me.column実1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実7Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実8Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実9Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実10Column() As Global.System.Data.DataColumn
            Get
                ' 実10Column returns the 実10 field, unrelated to 実1 despite the shared leading
                ' digit.
                Return Me.column実10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実16Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実17Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実18Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実19Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実20Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実25Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実26Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実27Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実28Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実29Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実30Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実31Column() As Global.System.Data.DataColumn
            Get
                ' Last 実 accessor, at suffix 31.
                Return Me.column実31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 予定計Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 予定計 handle, a column outside both daily-style runs.
                Return Me.column予定計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス識別Column() As Global.System.Data.DataColumn
            Get
                ' Returns the サービス識別 handle as stored.
                Return Me.columnサービス識別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基準該当Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 基準該当 handle as stored.
                Return Me.column基準該当
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時診療有Column() As Global.System.Data.DataColumn
            Get
                ' Returns only the 緊急時診療有 handle. Its partner comes from 緊急時診療無Column.
                Return Me.column緊急時診療有
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時診療無Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時診療無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 単位数単価 handle as stored.
                Return Me.column単位数単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時傷病名1Column() As Global.System.Data.DataColumn
            Get
                ' First of three 緊急時傷病名 accessors. They share suffixes with the three 緊急時治療開始月日
                ' accessors below.
                Return Me.column緊急時傷病名1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時傷病名2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時傷病名2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時傷病名3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時傷病名3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療開始月日1Column() As Global.System.Data.DataColumn
            Get
                ' First of three 緊急時治療開始月日 accessors, each returning its own field.
                Return Me.column緊急時治療開始月日1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療開始月日2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療開始月日2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療開始月日3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療開始月日3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the リハビリテーション handle, one of five independent treatment-related columns.
                Return Me.columnリハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 処置Column() As Global.System.Data.DataColumn
            Get
                Return Me.column処置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 手術Column() As Global.System.Data.DataColumn
            Get
                Return Me.column手術
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 麻酔Column() As Global.System.Data.DataColumn
            Get
                Return Me.column麻酔
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 放射線治療Column() As Global.System.Data.DataColumn
            Get
                Return Me.column放射線治療
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 往診日数Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 往診日数 handle. 医療機関名往診Column is a separate accessor.
                Return Me.column往診日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医療機関名往診Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医療機関名往診
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通院日数Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 通院日数 handle. 医療機関名通院Column is a separate accessor.
                Return Me.column通院日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医療機関名通院Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医療機関名通院
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要Column() As Global.System.Data.DataColumn
            Get
                ' Returns the unsuffixed 摘要 handle, not any of 摘要1 to 摘要5.
                Return Me.column摘要
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要1Column() As Global.System.Data.DataColumn
            Get
                ' First of five numbered 摘要 accessors.
                Return Me.column摘要1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療傷病名Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 特定診療傷病名 handle as stored.
                Return Me.column特定診療傷病名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号1Column() As Global.System.Data.DataColumn
            Get
                ' First of five 識別番号 accessors. They pair by suffix with the five 回数 accessors
                ' only by name.
                Return Me.column識別番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数1Column() As Global.System.Data.DataColumn
            Get
                ' First of five numbered 回数 accessors, distinct from the unsuffixed 回数Column.
                Return Me.column回数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療摘要Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 特定診療摘要 handle as stored.
                Return Me.column特定診療摘要
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 低所得者対策Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 低所得者対策 handle as stored.
                Return Me.column低所得者対策
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認識番号Column() As Global.System.Data.DataColumn
            Get
                ' Returns 認識番号, a column separate from every 識別番号 accessor.
                Return Me.column認識番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療の内容Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 特定診療の内容 handle as stored.
                Return Me.column特定診療の内容
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 特定診療単位数 handle as stored.
                Return Me.column特定診療単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数Column() As Global.System.Data.DataColumn
            Get
                ' Returns the unsuffixed 回数 handle.
                Return Me.column回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容1Column() As Global.System.Data.DataColumn
            Get
                ' First of the four-way runs. サービス内容1Column through 利用者負担額 use suffixes 1 to 4,
                ' each as its own accessor.
                Return Me.columnサービス内容1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード1Column() As Global.System.Data.DataColumn
            Get
                ' Returns サービスコード1, not the unsuffixed サービスコード column.
                Return Me.columnサービスコード1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価1Column() As Global.System.Data.DataColumn
            Get
                ' First of four 費用単価 accessors.
                Return Me.column費用単価1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額1Column() As Global.System.Data.DataColumn
            Get
                ' First of four 負担限度額 accessors.
                Return Me.column負担限度額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数1Column() As Global.System.Data.DataColumn
            Get
                ' First of four 日数 accessors. These are separate from the 公費日数 accessors.
                Return Me.column日数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額1Column() As Global.System.Data.DataColumn
            Get
                ' First of four 費用額 accessors.
                Return Me.column費用額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分1Column() As Global.System.Data.DataColumn
            Get
                ' First of four 保険分 accessors.
                Return Me.column保険分1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数1Column() As Global.System.Data.DataColumn
            Get
                ' First of the 公費日数 accessors, returning its field like every accessor above.
                Return Me.column公費日数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数2Column() As Global.System.Data.DataColumn
            Get
                ' Returns the 公費日数2 handle, the last accessor in this table class.
                Return Me.column公費日数2
            End Get
        End Property
        
    End Class
    
    Partial Public Class 介護記録マスタRow
        
        ''' <summary>
        ''' Typed Boolean view of the row's 特定診療有 column. The getter converts the stored object and
        ''' turns a failed conversion into StrongTypingException; the setter stores the Boolean
        ''' boxed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療有() As Boolean
            Get
                ' The column is fetched through the owning typed table on each call, so the row
                ' must belong to a 介護記録マスタ table whose 特定診療有Column is set.
                Try 
                    ' With Option Strict Off, CType on an Object uses runtime conversion. A stored
                    ' True gives True, Integer 0 gives False, 1 gives True, and the string "True"
                    ' parses. DBNull can't convert and throws InvalidCastException.
                    Return CType(Me(Me.table介護記録マスタ.特定診療有Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' The catch covers every InvalidCastException from the conversion, and the
                    ' message says the value is DBNull. Callers that may meet an empty value
                    ' should test DataRow.IsNull on the column before reading.
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療有' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter always writes a Boolean, so it can't put DBNull back. The DataRow
                ' indexer raises the table's change events, turns an Unchanged row into Modified,
                ' leaves an Added row Added, and throws on a deleted row.
                Me(Me.table介護記録マスタ.特定診療有Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern for 特定診療無. The two flags live in separate columns and neither setter
        ''' touches the other, so both can be True, or both False, at once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療無() As Boolean
            Get
                Try 
                    ' Same conversion rules as 特定診療有: DBNull throws, and a numeric value maps 0 to
                    ' False and any other number to True.
                    Return CType(Me(Me.table介護記録マスタ.特定診療無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' The message names 特定診療無 and the table 介護記録マスタ. Like the sibling getter, it
                    ' also wraps casts that fail for reasons other than DBNull.
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing here leaves 特定診療有 untouched, so keeping the pair consistent is up to the
                ' caller.
                Me(Me.table介護記録マスタ.特定診療無Column) = value
            End Set
        End Property
        
    End Class
    
End Class
