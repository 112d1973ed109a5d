' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第八 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    Partial Public Class 様式第八DataTable
        
        ''' <summary>
        ''' Holds the DataColumn object for 整理番号. The column object is shared by all rows of the
        ''' table. Each row keeps its own value, reached by passing this object to the row's
        ''' indexer. The field is private and read through 整理番号Column, which returns it with no
        ''' check, so until something assigns it that property yields Nothing.
        ''' </summary>
        Private column整理番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 公費1負担者番号 and 公費1受給者番号 are the first of three pairs with the same two stems, repeated for
        ''' 公費2 and 公費3 on the following lines. Code that picks a pair by its digit must keep both
        ''' members on the same digit: digit 2 gives 公費2負担者番号 and 公費2受給者番号.
        ''' </summary>
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 被保険者番号 and 保険者番号 further down are two distinct columns whose names differ only by the
        ''' character 被. A caller looking one up by name string, instead of through its Column
        ''' property, must spell it exactly; the typed properties avoid that slip.
        ''' </summary>
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column要介護状態区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 認定有効期間開始 and 認定有効期間終了 are two separate columns, so any check that relates the two values
        ''' has to read both columns of the same row.
        ''' </summary>
        Private column認定有効期間開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Five fields share the prefix 請求事業者 (事業所番号, 事業所名称, 郵便番号, 所在地, 連絡先). They are independent
        ''' columns, so filling them from one source takes a separate assignment to each of the five
        ''' on the row.
        ''' </summary>
        Private column請求事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column請求事業者郵便番号 As Global.System.Data.DataColumn
        
        Private column請求事業者所在地 As Global.System.Data.DataColumn
        
        Private column請求事業者連絡先 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 居宅サービス計画 is a column of its own, next to 居宅サービス計画事業所番号 and 居宅サービス計画事業所名称, so the three
        ''' values are set and read separately for each row.
        ''' </summary>
        Private column居宅サービス計画 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所名称 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 入所年月日, 退所年月日, 入所実日数 and 外泊日数 are four independent columns. Nothing in this file computes
        ''' one from another, so a count such as 入所実日数 holds whatever a caller last assigned.
        ''' </summary>
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column入所実日数 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column入所前の状況 As Global.System.Data.DataColumn
        
        Private column退所後の状況 As Global.System.Data.DataColumn
        
        Private columnサービス単位数合計 As Global.System.Data.DataColumn
        
        Private column公費対象単位数合計 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 保険給付率 is followed by 公費1給付率, 公費2給付率 and 公費3給付率, giving four rate columns in all. The
        ''' three 公費 ones use the same digits 1 to 3 as the 負担者番号 and 受給者番号 pairs above.
        ''' </summary>
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The eight fields from here form two parallel sets of four stems: 単位数合計, 単位数単価, 請求額 and
        ''' 利用者負担額, first with the suffix 保険分 and then with 公費分. Code that handles both sets alike
        ''' can swap the suffix and keep the stem.
        ''' </summary>
        Private column単位数合計保険分 As Global.System.Data.DataColumn
        
        Private column単位数単価保険分 As Global.System.Data.DataColumn
        
        Private column請求額保険分 As Global.System.Data.DataColumn
        
        Private column利用者負担額保険分 As Global.System.Data.DataColumn
        
        Private column単位数合計公費分 As Global.System.Data.DataColumn
        
        Private column単位数単価公費分 As Global.System.Data.DataColumn
        
        Private column請求額公費分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 公費日数 without digits is a column separate from the twelve numbered 公費日数 fields further
        ''' down. A DataTable's column names must be unique, and adding a second column under an
        ''' existing name raises DuplicateNameException.
        ''' </summary>
        Private column公費日数 As Global.System.Data.DataColumn
        
        Private column合計 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 軽減率 comes before two groups of four fields with the suffixes 51 and 54. Each group holds
        ''' 受領すべき利用者負担の総額, 軽減額, 軽減後利用者負担額 and 備考 in the same order, so a caller that chooses a group
        ''' by suffix, say 54, takes all four fields from that group.
        ''' </summary>
        Private column軽減率 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額51 As Global.System.Data.DataColumn
        
        Private column軽減額51 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額51 As Global.System.Data.DataColumn
        
        Private column備考51 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額54 As Global.System.Data.DataColumn
        
        Private column軽減額54 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額54 As Global.System.Data.DataColumn
        
        Private column備考54 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Detail fields from here come in sets of four, numbered 1 to 4, that share a stem:
        ''' サービス内容, サービスコード, 費用単価, 負担限度額, 日数, 費用額, 保険分 and, further down, 利用者負担額. Code that reads
        ''' one numbered detail takes the same digit from every stem, for example サービスコード3 with 日数3
        ''' and 費用額3.
        ''' </summary>
        Private columnサービス内容1 As Global.System.Data.DataColumn
        
        Private columnサービス内容2 As Global.System.Data.DataColumn
        
        Private columnサービス内容3 As Global.System.Data.DataColumn
        
        Private columnサービス内容4 As Global.System.Data.DataColumn
        
        Private columnサービスコード1 As Global.System.Data.DataColumn
        
        Private columnサービスコード2 As Global.System.Data.DataColumn
        
        Private columnサービスコード3 As Global.System.Data.DataColumn
        
        Private columnサービスコード4 As Global.System.Data.DataColumn
        
        Private column費用単価1 As Global.System.Data.DataColumn
        
        Private column費用単価2 As Global.System.Data.DataColumn
        
        Private column費用単価3 As Global.System.Data.DataColumn
        
        Private column費用単価4 As Global.System.Data.DataColumn
        
        Private column負担限度額1 As Global.System.Data.DataColumn
        
        Private column負担限度額2 As Global.System.Data.DataColumn
        
        Private column負担限度額3 As Global.System.Data.DataColumn
        
        Private column負担限度額4 As Global.System.Data.DataColumn
        
        Private column日数1 As Global.System.Data.DataColumn
        
        Private column日数2 As Global.System.Data.DataColumn
        
        Private column日数3 As Global.System.Data.DataColumn
        
        Private column日数4 As Global.System.Data.DataColumn
        
        Private column費用額1 As Global.System.Data.DataColumn
        
        Private column費用額2 As Global.System.Data.DataColumn
        
        Private column費用額3 As Global.System.Data.DataColumn
        
        Private column費用額4 As Global.System.Data.DataColumn
        
        Private column保険分1 As Global.System.Data.DataColumn
        
        Private column保険分2 As Global.System.Data.DataColumn
        
        Private column保険分3 As Global.System.Data.DataColumn
        
        Private column保険分4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' There are twelve 公費日数 fields numbered with two digits. The first digit runs 1 to 3 and
        ''' the second 1 to 4, giving 11 to 14, 21 to 24 and 31 to 34. The first digit spans the
        ''' same range as the 公費1 to 公費3 columns, and the second the same range as the numbered
        ''' detail stems.
        ''' </summary>
        Private column公費日数11 As Global.System.Data.DataColumn
        
        Private column公費日数12 As Global.System.Data.DataColumn
        
        Private column公費日数13 As Global.System.Data.DataColumn
        
        Private column公費日数14 As Global.System.Data.DataColumn
        
        Private column公費日数21 As Global.System.Data.DataColumn
        
        Private column公費日数22 As Global.System.Data.DataColumn
        
        Private column公費日数23 As Global.System.Data.DataColumn
        
        Private column公費日数24 As Global.System.Data.DataColumn
        
        Private column公費日数31 As Global.System.Data.DataColumn
        
        Private column公費日数32 As Global.System.Data.DataColumn
        
        Private column公費日数33 As Global.System.Data.DataColumn
        
        Private column公費日数34 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 公費分11 to 公費分34 follow the same two-digit scheme as the 公費日数 fields, so one index pair
        ''' finds matching names in both sets, for example 公費日数31 and 公費分31.
        ''' </summary>
        Private column公費分11 As Global.System.Data.DataColumn
        
        Private column公費分12 As Global.System.Data.DataColumn
        
        Private column公費分13 As Global.System.Data.DataColumn
        
        Private column公費分14 As Global.System.Data.DataColumn
        
        Private column公費分21 As Global.System.Data.DataColumn
        
        Private column公費分22 As Global.System.Data.DataColumn
        
        Private column公費分23 As Global.System.Data.DataColumn
        
        Private column公費分24 As Global.System.Data.DataColumn
        
        Private column公費分31 As Global.System.Data.DataColumn
        
        Private column公費分32 As Global.System.Data.DataColumn
        
        Private column公費分33 As Global.System.Data.DataColumn
        
        Private column公費分34 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 利用者負担額1 to 利用者負担額4 close the 1-to-4 detail stems. They are distinct from 利用者負担額保険分,
        ''' 利用者負担額公費分 and 利用者負担額合計, which share the stem but carry a word suffix instead of a digit.
        ''' </summary>
        Private column利用者負担額1 As Global.System.Data.DataColumn
        
        Private column利用者負担額2 As Global.System.Data.DataColumn
        
        Private column利用者負担額3 As Global.System.Data.DataColumn
        
        Private column利用者負担額4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 費用額合計, 公費分合計 and 利用者負担額合計 carry the stems of the numbered sets with 合計 appended. Nothing
        ''' in this file sums the numbered columns into them, so they change only when a caller
        ''' assigns them.
        ''' </summary>
        Private column費用額合計 As Global.System.Data.DataColumn
        
        Private column公費分合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        Private column保険分請求額 As Global.System.Data.DataColumn
        
        Private column公費分請求額 As Global.System.Data.DataColumn
        
        Private column公費分本人負担月額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 給付, 枚中 and 枚目 are the columns read and written by the three Integer properties of
        ''' 様式第八Row at the end of this file, which reach them through 給付Column, 枚中Column and
        ''' 枚目Column.
        ''' </summary>
        Private column給付 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named 様式第八; no rows are added here. TableName is set first, so the
        ''' name is already in place when InitClass runs. Bracketing InitClass with BeginInit and
        ''' EndInit lets the DataTable treat the whole setup as one initialization, completed at
        ''' EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The same literal appears in the StrongTypingException messages of the row accessors
            ' below, so renaming the table here also means editing those messages if they are to
            ' keep naming it.
            Me.TableName = "様式第八"
            ' BeginInit and EndInit must stay paired around InitClass. Moving InitClass after
            ' EndInit would run it outside the initialization the pair opens and closes.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a table that copies only the table-level settings of an existing table: name,
        ''' case sensitivity, locale, namespace, prefix and minimum capacity. It copies no columns
        ''' or rows, does not call InitClass and assigns none of the column fields. Both table and
        ''' table.DataSet must be non-Nothing, since both are read without a check and Nothing
        ''' raises NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when the source table differs from its DataSet. A
            ' DataTable that has not set it follows its DataSet, and assigning it pins the value.
            ' A source with False under a DataSet with True therefore gives an explicit False
            ' here, while matching values leave the new table free to follow the DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names rather than by reference. Two distinct
            ' CultureInfo objects for ja-JP count as equal, so nothing is copied; only a differing
            ' name, such as en-US against ja-JP, sets Locale.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: it is copied only when the source table's value
            ' differs from its DataSet's, and otherwise left to follow whatever DataSet the new
            ' table joins.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are compared with nothing at DataSet level, so they are
            ' copied unconditionally. MinimumCapacity only presizes row storage and brings no rows
            ' with it.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the same DataColumn object on every call, so it works as a stable key. Passing
        ''' it to a row's indexer skips the name lookup a string index needs and cannot be broken by
        ''' a misspelt name. A column object belongs to one table, and indexing a row of another
        ''' table with it raises ArgumentException. DebuggerNonUserCode, here and on the other
        ''' members, makes the debugger step over them when Just My Code is on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        ''' <summary>
        ''' The six 公費 number accessors mirror the field pairs. Like 整理番号Column they return the
        ''' stored object without a check, so each yields Nothing if its field was never assigned.
        ''' Passing that Nothing on to a row indexer raises an exception at the indexer, not here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3受給者番号
            End Get
        End Property
        
        ''' <summary>
        ''' Reading through this property rather than Columns("被保険者番号") ties the caller to the
        ''' column object itself. If that column's ColumnName changes, callers of the property still
        ''' reach it, while a string lookup by the old name returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者番号
            End Get
        End Property
        
        ''' <summary>
        ''' The five 請求事業者 accessors return five different column objects, so copying a provider's
        ''' details into a row takes one assignment per accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所実日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外泊日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外泊日数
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
        Public ReadOnly Property サービス単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費対象単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費対象単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' The four rate accessors from here return 保険給付率 and the rates for 公費1 to 公費3. A caller
        ''' selecting a rate by 公費 digit n uses the matching one of the last three, for example
        ''' 公費2給付率Column for digit 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3給付率
            End Get
        End Property
        
        ''' <summary>
        ''' These eight accessors expose the 保険分 and 公費分 sets in the same stem order: 単位数合計, 単位数単価,
        ''' 請求額, 利用者負担額. The fifth to eighth therefore return the 公費分 counterparts of the first to
        ''' fourth.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' 公費日数Column returns the digitless 公費日数 column, not any of the twelve numbered ones
        ''' exposed further down by 公費日数11Column to 公費日数34Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減率
            End Get
        End Property
        
        ''' <summary>
        ''' The 51 and 54 accessors expose their two groups of four in identical order. Each
        ''' accessor in the second group is its first-group counterpart with 51 replaced by 54, for
        ''' instance 軽減額54Column for 軽減額51Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額51Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額51Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額51Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考51Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額54Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額54Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額54Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考54Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考54
            End Get
        End Property
        
        ''' <summary>
        ''' Accessors for the numbered detail stems follow, four per stem in digit order 1 to 4. The
        ''' stems run in the order サービス内容, サービスコード, 費用単価, 負担限度額, 日数, 費用額, 保険分. The digit in the
        ''' name, not the position in this list, is what ties the values of one detail together.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容1Column() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' The 公費日数 accessors run 11 to 14, then 21 to 24, then 31 to 34, so the first digit
        ''' advances only after the second has gone through 1 to 4. A loop that mirrors this order
        ''' uses the first digit as its outer index.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数34
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分11Column to 公費分34Column repeat that two-digit order, so the index pair 2 and 4 gives
        ''' 公費分24Column here and 公費日数24Column above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分34
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額1Column to 利用者負担額4Column end the numbered detail stems. Digit n here carries the
        ''' same digit as 費用額n and 保険分n.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額4
            End Get
        End Property
        
        ''' <summary>
        ''' The three 合計 accessors return stored columns. Reading a row through them gives whatever
        ''' was last assigned, not a sum that these properties compute over the numbered columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額合計
            End Get
        End Property
        
        ''' <summary>
        ''' 給付Column, 枚中Column and 枚目Column are the keys the row properties below pass to the row
        ''' indexer. If any of them returned Nothing, the matching row property would fail at that
        ''' indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚中Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚中
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚目Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚目
            End Get
        End Property
        
        ''' <summary>
        ''' Appends a row to this table through Rows.Add. The row must come from this table,
        ''' typically via New様式第八Row, and must not have been added yet. DataRowCollection.Add raises
        ''' ArgumentException for a row of another table or one already in this table, and
        ''' ArgumentNullException for Nothing. It raises ConstraintException or
        ''' NoNullAllowedException if the values break the table's constraints.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第八Row(ByVal row As 様式第八Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row with this table's schema and default values without adding it. Its
        ''' RowState stays Detached until Add様式第八Row or Rows.Add puts it in the table, so columns
        ''' can be filled first and the row added afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第八Row() As 様式第八Row
            ' The cast cannot fail for rows made here, because NewRow builds each row through
            ' NewRowFromBuilder below, which returns a 様式第八Row every time.
            Return CType(Me.NewRow,様式第八Row)
        End Function
        
        ''' <summary>
        ''' The base DataTable calls this whenever it creates a row, both in NewRow and for rows it
        ''' makes while loading data. Returning 様式第八Row here makes every row in this table the typed
        ''' row, which is what lets callers cast rows to 様式第八Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第八Row(builder)
        End Function
        
        ''' <summary>
        ''' Reports 様式第八Row as the row type. The base DataTable uses it to create arrays of rows for
        ''' this table, so arrays it returns, such as from Select, hold the typed row type and can
        ''' be cast to 様式第八Row().
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第八Row)
        End Function
        
    End Class
    
    Partial Public Class 様式第八Row
        
        ''' <summary>
        ''' Typed Integer view of the row's 給付 value. The getter converts the stored object and
        ''' turns a failed cast, such as one on DBNull, into a StrongTypingException; the setter
        ''' stores the Integer back. Because the getter throws on DBNull, a caller unsure whether a
        ''' value is set should first test it, for example with the row's IsNull and 給付Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                ' Only the conversion sits inside the Try, and only InvalidCastException is
                ' caught. Other failures, such as an OverflowException for a stored value outside
                ' the Integer range, pass out unchanged.
                Try 
                    ' CType from Object to Integer goes through the Visual Basic runtime
                    ' conversion, so it accepts more than boxed Integers. A stored String "12"
                    ' becomes 12, and a Double rounds to even on a tie, so 2.5 gives 2 and 3.5
                    ' gives 4. DBNull or a String such as "abc" raises InvalidCastException, and a
                    ' Long 3000000000 raises OverflowException.
                    Return CType(Me(Me.table様式第八.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message is fixed for this property and names the table 様式第八 and the
                    ' column 給付. The caught InvalidCastException is kept as the inner exception,
                    ' so the underlying cause stays available to whoever catches this one.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The Integer is boxed and stored through the same column object. An Integer can
                ' never be DBNull, so this setter can only store a number; clearing the value
                ' means assigning DBNull.Value through the row indexer instead. Writing through
                ' the indexer raises the table's column-changing events and checks the column's
                ' ReadOnly flag and constraints.
                Me(Me.table様式第八.給付Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 枚中 follows the same pattern as 給付: the same conversion, the same wrapping of
        ''' InvalidCastException, and a message naming 枚中. It is a separate column, so setting 枚中
        ''' leaves 枚目 and 給付 untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚中() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.枚中Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Each property's message literal carries its own column name. A property
                    ' copied from this one needs its literal edited too, or a failure in the copy
                    ' would be reported under 枚中.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '枚中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.枚中Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 枚目 repeats the pattern once more. 枚中 and 枚目 are both plain Integer columns and nothing
        ''' here relates one to the other, so any bound between the two values is left to the code
        ''' that sets them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚目() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.枚目Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '枚目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Like the other two setters, this write replaces a DBNull in the column with the
                ' given number, for example 1, in a single assignment, after which the getter no
                ' longer throws for this row.
                Me(Me.table様式第八.枚目Column) = value
            End Set
        End Property
        
    End Class
    
End Class
