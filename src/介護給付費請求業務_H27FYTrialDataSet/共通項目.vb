' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 共通項目 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handlers receive the sending object plus a 共通項目RowChangeEvent, which pairs the affected
    ''' 共通項目Row with the DataRowAction applied to it. The row arrives already typed, so handlers
    ''' need no cast from DataRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 共通項目RowChangeEventHandler(ByVal sender As Object, ByVal e As 共通項目RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 共通項目RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Set once in the constructor and never reassigned, because the class exposes it only
        ''' through the read-only Row property. One argument object therefore always describes the
        ''' same row.
        ''' </summary>
        Private eventRow As 共通項目Row
        
        ''' <summary>
        ''' Holds a System.Data.DataRowAction value such as Add, Change, Delete, Commit or Rollback,
        ''' which tells handlers what kind of change the row went through. Like eventRow, it is
        ''' written only at construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 共通項目Row, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs carries no data of its own, so the base call only completes construction
            ' before the two fields are filled.
            MyBase.New
            ' The row is stored as passed, with no check. An argument built with Nothing returns
            ' Nothing from Row, and handlers reading it would then get a NullReferenceException on
            ' first member access.
            Me.eventRow = row
            ' The action is stored as given and is not checked against the row's RowState, so
            ' Action reports exactly what the creator passed.
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the reference captured at construction, so every handler of the same raised
        ''' event sees the same row object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 共通項目Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers branch on this value. For example, a handler that should react only to inserts
        ''' compares it with DataRowAction.Add and ignores Change, Delete and Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 共通項目DataTable
        
        ''' <summary>
        ''' Each columnXxx field holds the DataColumn object that the matching read-only XxxColumn
        ''' property returns. No constructor line in this class assigns these fields directly, so a
        ''' property reads Nothing for as long as its field is unassigned.
        ''' </summary>
        Private column公費負担者番号1 As Global.System.Data.DataColumn
        
        Private column公費負担者番号2 As Global.System.Data.DataColumn
        
        Private column公費負担者番号3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 公費受給者番号 fields follow the same 1 to 3 suffixes as the 公費負担者番号 fields. The row holds
        ''' three parallel slots as separate columns rather than as child rows, so a fourth slot
        ''' would need a new field and a new accessor for each series.
        ''' </summary>
        Private column公費受給者番号1 As Global.System.Data.DataColumn
        
        Private column公費受給者番号2 As Global.System.Data.DataColumn
        
        Private column公費受給者番号3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 保険者番号 and 保険者名 are kept as two separate columns on the same row, and each is reached
        ''' through its own accessor.
        ''' </summary>
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column保険者名 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private columnよみ As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column郵便番号 As Global.System.Data.DataColumn
        
        Private column住所 As Global.System.Data.DataColumn
        
        Private column連絡先TEL As Global.System.Data.DataColumn
        
        Private column連絡先FAX As Global.System.Data.DataColumn
        
        Private column介護区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 変更後介護区分 sits beside 介護区分 and 介護区分変更日, so one row can carry a value from before a change,
        ''' the value after it and the date together. The same before/after pattern appears again in
        ''' 認定 and 変更後認定.
        ''' </summary>
        Private column変更後介護区分 As Global.System.Data.DataColumn
        
        Private column介護区分変更日 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了 As Global.System.Data.DataColumn
        
        Private column担当者名 As Global.System.Data.DataColumn
        
        Private columnメールアドレス As Global.System.Data.DataColumn
        
        Private column居宅サービス計画作成依頼届出月日 As Global.System.Data.DataColumn
        
        Private column介護支援事業所 As Global.System.Data.DataColumn
        
        Private column介護支援事業所番号 As Global.System.Data.DataColumn
        
        Private column介護支援事業所郵便番号 As Global.System.Data.DataColumn
        
        Private column介護支援事業所所在地 As Global.System.Data.DataColumn
        
        Private column介護支援事業所連絡先 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画 As Global.System.Data.DataColumn
        
        Private column受給開始日 As Global.System.Data.DataColumn
        
        Private column受給中止日 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 非該当 through その他 each get their own column rather than sharing one column of codes, so
        ''' each case is stored and read independently.
        ''' </summary>
        Private column非該当 As Global.System.Data.DataColumn
        
        Private column介護保険施設 As Global.System.Data.DataColumn
        
        Private column医療機関入院 As Global.System.Data.DataColumn
        
        Private column死亡 As Global.System.Data.DataColumn
        
        Private columnその他 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設入所 As Global.System.Data.DataColumn
        
        Private column介護老人保健施設入所 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設入院 As Global.System.Data.DataColumn
        
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column主傷病 As Global.System.Data.DataColumn
        
        Private column入所前の状況 As Global.System.Data.DataColumn
        
        Private column退所後の状況 As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費給付 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 低所得者対策有 and 低所得者対策無 are two distinct columns, not two values of one column, so code
        ''' reading this table must look at both.
        ''' </summary>
        Private column低所得者対策有 As Global.System.Data.DataColumn
        
        Private column低所得者対策無 As Global.System.Data.DataColumn
        
        Private column前月までの短期入所利用日数 As Global.System.Data.DataColumn
        
        Private column日付 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 公費日数の割合1 to 3 reuse the 1 to 3 suffix numbering of the 公費負担者番号 and 公費受給者番号 fields.
        ''' </summary>
        Private column公費日数の割合1 As Global.System.Data.DataColumn
        
        Private column公費日数の割合2 As Global.System.Data.DataColumn
        
        Private column公費日数の割合3 As Global.System.Data.DataColumn
        
        Private column介護の種類 As Global.System.Data.DataColumn
        
        Private column表示 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 認定 and 変更後認定 form a before/after pair in the same way as 介護区分 and 変更後介護区分.
        ''' </summary>
        Private column認定 As Global.System.Data.DataColumn
        
        Private column変更後認定 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        Private column軽減率 As Global.System.Data.DataColumn
        
        Private column利用者負担段階 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The base DataTable constructor leaves the table empty, with no columns and no name,
            ' before the steps below run.
            MyBase.New
            ' The name is assigned before BeginInit so that it is already in place while the
            ' schema is set up. It is also the key a DataSet's Tables collection uses to find this
            ' table, so changing the literal changes every lookup by name.
            Me.TableName = "共通項目"
            ' BeginInit and EndInit bracket InitClass so the table's setup runs as a single
            ' initialization. EndInit must come after InitClass, otherwise the table would be left
            ' in its initializing state.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' This constructor starts from an empty table and takes over only table-level settings
            ' from the given table. Its lines copy no columns, rows or constraints, and it does
            ' not call InitClass, so the column fields stay unassigned by this path.
            MyBase.New
            ' The source table must not be Nothing, or this first member access throws
            ' NullReferenceException.
            Me.TableName = table.TableName
            ' table.DataSet is read without a guard, so the source table must already belong to a
            ' DataSet, or a standalone table throws here. CaseSensitive is copied only when it
            ' differs from the DataSet's value, because setting it explicitly stops the new table
            ' from following its own DataSet's setting.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture-name strings. A source table set to "ja-JP"
            ' under a DataSet using "en-US" differs, so ja-JP is assigned. When both give the same
            ' name, nothing is assigned and the table keeps inheriting.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: only a namespace that differs from the DataSet's is
            ' copied, and an equal one stays inherited.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, since neither is compared
            ' with a DataSet value here. MinimumCapacity only presizes storage: a value of 50
            ' reserves room for 50 rows without adding any.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the stored DataColumn object itself. Callers can pass it to a DataRow indexer or
        ''' to DataRow.IsNull instead of a column-name string, which avoids a name lookup and still
        ''' works if ColumnName is later changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費負担者番号1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費負担者番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号2
            End Get
        End Property
        
        ''' <summary>
        ''' The three 公費負担者番号 accessors differ only by suffix and no indexed accessor exists, so
        ''' code that walks slots 1 to 3 has to choose each property explicitly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費負担者番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号1Column() As Global.System.Data.DataColumn
            Get
                ' Callers that treat same-suffix columns as one slot read 公費受給者番号1Column together
                ' with 公費負担者番号1Column from the same row. Keeping the suffixes aligned is what
                ' keeps such pairs consistent.
                Return Me.column公費受給者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号3
            End Get
        End Property
        
        ''' <summary>
        ''' Like every accessor here, this is a plain field read with no lazy creation. An
        ''' unassigned field yields Nothing, and passing Nothing to a DataRow indexer throws
        ''' ArgumentNullException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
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
        Public ReadOnly Property よみColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnよみ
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
        Public ReadOnly Property 郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 住所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 連絡先TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column連絡先TEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 連絡先FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column連絡先FAX
            End Get
        End Property
        
        ''' <summary>
        ''' Code handling a change of 介護区分 reads this column together with 変更後介護区分Column and
        ''' 介護区分変更日Column from the same row. Each accessor returns its column independently of the
        ''' others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 変更後介護区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変更後介護区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護区分変更日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護区分変更日
            End Get
        End Property
        
        ''' <summary>
        ''' The start and end of the period come from two separate accessors. Nothing in these
        ''' accessors compares the two, so any ordering check happens wherever the row values are
        ''' read.
        ''' </summary>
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
        Public ReadOnly Property 担当者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画作成依頼届出月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画作成依頼届出月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援事業所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援事業所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援事業所郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援事業所郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援事業所所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援事業所所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援事業所連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援事業所連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画
            End Get
        End Property
        
        ''' <summary>
        ''' 受給開始日 and 受給中止日 are likewise separate columns, so an open-ended period is simply a row
        ''' whose 受給中止日 holds no value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受給開始日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受給開始日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受給中止日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受給中止日
            End Get
        End Property
        
        ''' <summary>
        ''' 非該当, 介護保険施設, 医療機関入院, 死亡 and その他 each return their own column. A caller working out which
        ''' one applies to a row has to read each in turn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 非該当Column() As Global.System.Data.DataColumn
            Get
                Return Me.column非該当
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護保険施設Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護保険施設
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医療機関入院Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医療機関入院
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 死亡Column() As Global.System.Data.DataColumn
            Get
                Return Me.column死亡
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnその他
            End Get
        End Property
        
        ''' <summary>
        ''' The three facility accessors that follow, 介護老人福祉施設入所, 介護老人保健施設入所 and 介護療養型医療施設入院, use
        ''' the same one-column-per-case layout as the group above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設入所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設入所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設入所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設入所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設入院Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設入院
            End Get
        End Property
        
        ''' <summary>
        ''' 入所年月日 and 退所年月日 are separate columns, and 外泊日数 follows as its own column. Any day count
        ''' derived from them is computed by callers, not by these accessors.
        ''' </summary>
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
        Public ReadOnly Property 外泊日数Column() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' The accessor hands back the column unchanged and does not scale or convert stored
        ''' values, so callers see the raw stored rate.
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
        Public ReadOnly Property 公費給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費給付
            End Get
        End Property
        
        ''' <summary>
        ''' 低所得者対策有Column and 低所得者対策無Column return different columns, so setting a value through one
        ''' has no effect on the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 低所得者対策有Column() As Global.System.Data.DataColumn
            Get
                Return Me.column低所得者対策有
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 低所得者対策無Column() As Global.System.Data.DataColumn
            Get
                Return Me.column低所得者対策無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 前月までの短期入所利用日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column前月までの短期入所利用日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付
            End Get
        End Property
        
        ''' <summary>
        ''' The three 公費日数の割合 accessors share their suffixes with the 公費負担者番号 series, following the
        ''' three-slot layout used throughout the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数の割合1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数の割合1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数の割合2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数の割合2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数の割合3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数の割合3
            End Get
        End Property
        
        ''' <summary>
        ''' A new column follows the same pattern: a private columnXxx field plus a read-only
        ''' XxxColumn property that returns it, with both names kept in step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護の種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護の種類
            End Get
        End Property
        
    End Class
    
End Class
