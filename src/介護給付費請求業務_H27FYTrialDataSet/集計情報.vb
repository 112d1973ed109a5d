' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 集計情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Delegate type of the four 集計情報 table events declared further down; handlers get the sender
    ''' as Object and the typed event arguments.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 集計情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 集計情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 集計情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row passed to the constructor, stored as is and returned by Row.
        ''' </summary>
        Private eventRow As 集計情報Row
        
        ''' <summary>
        ''' Which kind of change the event reports, as a DataRowAction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Nothing here checks row for Nothing or action for any particular value; both are kept
        ''' verbatim.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 集計情報Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 集計情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only, so no handler can change the action seen by later handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 集計情報DataTable
        
        ''' <summary>
        ''' Each column field below caches the DataColumn that InitVars finds under the matching
        ''' name. All of them are Nothing until InitVars has run, and each matching ...Column
        ''' property simply returns its field.
        ''' </summary>
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        Private columnサービス実日数 As Global.System.Data.DataColumn
        
        Private column計画単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数 As Global.System.Data.DataColumn
        
        Private column短期入所計画日数 As Global.System.Data.DataColumn
        
        Private column短期入所実日数 As Global.System.Data.DataColumn
        
        Private column保険単位数合計 As Global.System.Data.DataColumn
        
        Private column保険単位数単価 As Global.System.Data.DataColumn
        
        Private column保険請求額 As Global.System.Data.DataColumn
        
        Private column保険利用者負担額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 公費1, 公費2 and 公費3 each get the same three fields, in the order 単位数合計, 請求額, 本人負担額.
        ''' </summary>
        Private column公費1単位数合計 As Global.System.Data.DataColumn
        
        Private column公費1請求額 As Global.System.Data.DataColumn
        
        Private column公費1本人負担額 As Global.System.Data.DataColumn
        
        Private column公費2単位数合計 As Global.System.Data.DataColumn
        
        Private column公費2請求額 As Global.System.Data.DataColumn
        
        Private column公費2本人負担額 As Global.System.Data.DataColumn
        
        Private column公費3単位数合計 As Global.System.Data.DataColumn
        
        Private column公費3請求額 As Global.System.Data.DataColumn
        
        Private column公費3本人負担額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 出来高医療費 fields repeat that triple for 保険分 and for 公費1分 to 公費3分. The 保険分 set uses
        ''' 利用者負担額 where the 公費 sets use 本人負担額.
        ''' </summary>
        Private column保険分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column保険分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column保険分出来高医療費利用者負担額 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Names the table first, then runs InitClass between BeginInit and EndInit, so the setup
        ''' happens inside DataTable's initialization phase, which EndInit closes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' This string is the key under which a DataSet's Tables collection finds the table;
            ' changing it changes every lookup by name.
            Me.TableName = "集計情報"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a table of this type from an existing DataTable's settings only; no columns or
        ''' rows are copied here. The table must belong to a DataSet, because every comparison below
        ''' reads table.DataSet, and a table with no DataSet throws NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is set only when the source table overrides its DataSet's value;
            ' otherwise the new table keeps inheriting it from whichever DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString. With table ja-JP and DataSet
            ' ja-JP nothing is copied; with table en-US and DataSet ja-JP the new table gets
            ' en-US.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule and is copied only when it differs from the
            ' DataSet's.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, without any comparison
            ' against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the cached 交換情報識別番号 column; the result is Nothing if InitVars has not run or
        ''' found no column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        ''' <summary>
        ''' Lets callers index a row with the column object instead of the name string, which skips
        ''' a name lookup each time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property レコード種別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnレコード種別コード
            End Get
        End Property
        
        ''' <summary>
        ''' Column object for サービス提供年月; its value type is whatever the table defined, and this
        ''' getter adds no conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same instance on every call until InitVars rebinds the field, so it can be
        ''' compared by reference with other DataColumn objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        ''' <summary>
        ''' Usable in DataRow indexers, or by its ColumnName in DataView sorts and Select filters;
        ''' the property itself performs no lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only: the field changes only through InitVars, never through this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the field bound from Columns("サービス種類コード"); if that lookup found nothing, Nothing
        ''' comes back and indexing a row with it fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
        ''' <summary>
        ''' Has no side effects; calling it repeatedly returns the same reference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス実日数
            End Get
        End Property
        
        ''' <summary>
        ''' Gives access to the column's metadata, such as DataType and AllowDBNull, which decide
        ''' what values a row can hold in it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Pairs with 限度額管理対象外単位数Column below; each is bound to its own name, so a typo in one
        ''' InitVars line affects only that column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Bound from the name 限度額管理対象外単位数, which differs from the column above only by the 外
        ''' character; edits to either name must keep that difference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached column for 短期入所計画日数 as bound in InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所計画日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所計画日数
            End Get
        End Property
        
        ''' <summary>
        ''' The 短期入所 pair of 計画日数 and 実日数 is exposed as two separate columns, and nothing here
        ''' relates their values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所実日数
            End Get
        End Property
        
        ''' <summary>
        ''' First of the 保険 columns; like every accessor here, it returns the field without checking
        ''' it for Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the column object only; any arithmetic with its values is done by callers, not
        ''' by the table class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険単位数単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険単位数単価
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 保険請求額 column of this table, which is unrelated to the 保険請求額 property of
        ''' 請求書Row, since that property reads a different table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 保険 burden column; its 出来高 counterpart is 保険分出来高医療費利用者負担額Column further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Starts the 公費1 triple; 公費2 and 公費3 follow in the same order of 単位数合計, 請求額, 本人負担額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' This is not the same column as 公費1分出来高医療費請求額Column; the two names differ by 分出来高医療費.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費1 本人負担額 column, bound by the InitVars line of the same name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Cached reference for 公費2単位数合計; if the column is removed from the table without InitVars
        ''' running again, this keeps returning the removed object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Indexing a row with a column from another table throws ArgumentException, so use this
        ''' only with rows of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費2 本人負担額 column as last bound by InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' The last of the 公費 triples begins here with 公費3単位数合計.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached 公費3請求額 column; the getter has no fallback lookup by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Ends the plain 公費 columns; the 出来高医療費 groups follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Opens the 出来高医療費 block, which mirrors the 保険 and 公費 triples with 分出来高医療費 inserted into
        ''' each name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' The 保険分 出来高 amount column, cached like the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Uses 利用者負担額 where the 公費分 columns below use 本人負担額, so code that builds names from a
        ''' pattern must allow for that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1分 出来高 unit total column; 集計情報Row exposes the neighbouring 請求額 and 本人負担額 of this group
        ''' as String properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Read by 集計情報Row.公費1分出来高医療費請求額 for both getting and setting the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Backs 集計情報Row.公費1分出来高医療費本人負担額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Backs 集計情報Row.公費2分出来高医療費単位数合計; if this returned Nothing, that property would fail on
        ''' every access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Column used by the row's 公費2分出来高医療費請求額 property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Column behind the row's 公費2分出来高医療費本人負担額 property, the last of the 公費2分 group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Column behind 集計情報Row.公費3分出来高医療費単位数合計.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Column behind 集計情報Row.公費3分出来高医療費請求額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Last column accessor; it backs 集計情報Row.公費3分出来高医療費本人負担額 and matches the last field
        ''' InitVars binds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' The four events here are typed with 集計情報RowChangeEventHandler, so subscribers receive a
        ''' 集計情報Row and a DataRowAction instead of the untyped DataRowChangeEventArgs.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 集計情報RowChanged As 集計情報RowChangeEventHandler
        
        ''' <summary>
        ''' Uses the same handler type as 集計情報RowChanged; handlers tell the events apart by which
        ''' one they attach to, while the arguments carry the action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 集計情報RowChanging As 集計情報RowChangeEventHandler
        
        ''' <summary>
        ''' Deletion notification with the same typed arguments as the change events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 集計情報RowDeleted As 集計情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 集計情報RowDeleting As 集計情報RowChangeEventHandler
        
        ''' <summary>
        ''' Appends through DataRowCollection.Add, which throws ArgumentException for a row that
        ''' already belongs to a table and enforces the table's constraints, for example
        ''' ConstraintException on a duplicate unique key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add集計情報Row(ByVal row As 集計情報Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Re-reads each column by name from the base Columns collection and stores it in the
        ''' matching field. A name that is not found yields Nothing, because the string indexer
        ''' returns Nothing for unknown names, and only that field is affected. Run it after the
        ''' columns exist, and again whenever the collection's DataColumn objects are replaced;
        ''' otherwise the accessors keep returning stale columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each string must equal a column's ColumnName, so renaming a column means changing
            ' its string here as well, or the field ends up Nothing.
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
            Me.columnサービス実日数 = MyBase.Columns("サービス実日数")
            Me.column計画単位数 = MyBase.Columns("計画単位数")
            Me.column限度額管理対象単位数 = MyBase.Columns("限度額管理対象単位数")
            Me.column限度額管理対象外単位数 = MyBase.Columns("限度額管理対象外単位数")
            Me.column短期入所計画日数 = MyBase.Columns("短期入所計画日数")
            Me.column短期入所実日数 = MyBase.Columns("短期入所実日数")
            Me.column保険単位数合計 = MyBase.Columns("保険単位数合計")
            Me.column保険単位数単価 = MyBase.Columns("保険単位数単価")
            Me.column保険請求額 = MyBase.Columns("保険請求額")
            Me.column保険利用者負担額 = MyBase.Columns("保険利用者負担額")
            Me.column公費1単位数合計 = MyBase.Columns("公費1単位数合計")
            Me.column公費1請求額 = MyBase.Columns("公費1請求額")
            Me.column公費1本人負担額 = MyBase.Columns("公費1本人負担額")
            Me.column公費2単位数合計 = MyBase.Columns("公費2単位数合計")
            Me.column公費2請求額 = MyBase.Columns("公費2請求額")
            Me.column公費2本人負担額 = MyBase.Columns("公費2本人負担額")
            Me.column公費3単位数合計 = MyBase.Columns("公費3単位数合計")
            Me.column公費3請求額 = MyBase.Columns("公費3請求額")
            Me.column公費3本人負担額 = MyBase.Columns("公費3本人負担額")
            Me.column保険分出来高医療費単位数合計 = MyBase.Columns("保険分出来高医療費単位数合計")
            Me.column保険分出来高医療費請求額 = MyBase.Columns("保険分出来高医療費請求額")
            Me.column保険分出来高医療費利用者負担額 = MyBase.Columns("保険分出来高医療費利用者負担額")
            Me.column公費1分出来高医療費単位数合計 = MyBase.Columns("公費1分出来高医療費単位数合計")
            Me.column公費1分出来高医療費請求額 = MyBase.Columns("公費1分出来高医療費請求額")
            Me.column公費1分出来高医療費本人負担額 = MyBase.Columns("公費1分出来高医療費本人負担額")
            Me.column公費2分出来高医療費単位数合計 = MyBase.Columns("公費2分出来高医療費単位数合計")
            Me.column公費2分出来高医療費請求額 = MyBase.Columns("公費2分出来高医療費請求額")
            Me.column公費2分出来高医療費本人負担額 = MyBase.Columns("公費2分出来高医療費本人負担額")
            Me.column公費3分出来高医療費単位数合計 = MyBase.Columns("公費3分出来高医療費単位数合計")
            Me.column公費3分出来高医療費請求額 = MyBase.Columns("公費3分出来高医療費請求額")
            Me.column公費3分出来高医療費本人負担額 = MyBase.Columns("公費3分出来高医療費本人負担額")
        End Sub
        
    End Class
    
    Partial Public Class 集計情報Row
        
        ''' <summary>
        ''' String accessor for a 公費1分 出来高 column. CType converts the cell, and a DBNull cell raises
        ''' InvalidCastException, which is rethrown as StrongTypingException with the original kept
        ''' as InnerException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費1分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費1分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer with the column from the row's cached typed
                ' table; the column's DataType governs how the assigned String is stored or
                ' rejected.
                Me(Me.table集計情報.公費1分出来高医療費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Amounts come back as String here, so the caller must convert them to a number before any
        ''' arithmetic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費1分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費1分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費1分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The unit total is kept as String like the amounts, so comparisons on it are textual
        ''' unless converted: "900" sorts after "1000".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費2分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費2分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費2分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a deleted row makes the indexer throw DeletedRowInaccessibleException, which the
        ''' Catch does not match, so it reaches the caller unwrapped.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費2分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費2分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費2分出来高医療費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning to an Unchanged row marks it Modified, which is the RowState a data adapter's
        ''' Update acts on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費2分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費2分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費2分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費単位数合計() As String
            Get
                Try 
                    ' CType turns a stored number into text, so 1500 reads back as "1500"; only
                    ' DBNull and values with no String conversion fail.
                    Return CType(Me(Me.table集計情報.公費3分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費3分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費3分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each set raises the DataRow's column change notifications and, outside BeginEdit, the
        ''' table's row change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費3分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費3分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費3分出来高医療費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last typed accessor; like the others, its error text names table 集計情報 and its own
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table集計情報.公費3分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '集計情報' にある列 '公費3分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table集計情報.公費3分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
