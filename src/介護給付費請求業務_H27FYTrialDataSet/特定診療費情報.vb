' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 特定診療費情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for row events on the 特定診療費情報 table. It pairs with the event argument
    ''' class below, which holds the affected row and the action applied to it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 特定診療費情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 特定診療費情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 特定診療費情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row reference captured at construction. The class offers no way to set it later, so it
        ''' stays fixed for as long as the event object is used.
        ''' </summary>
        Private eventRow As 特定診療費情報Row
        
        ''' <summary>
        ''' DataRowAction value such as Add, Change, Delete or Commit, telling handlers what was
        ''' done to the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action exactly as passed, with no validation. A Nothing row is kept
        ''' and handed back by the Row property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 特定診療費情報Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives handlers the row as 特定診療費情報Row, so its typed members can be read without a cast
        ''' from DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 特定診療費情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' A single handler can branch on this value, for example acting only when it is Add and
        ''' skipping Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 特定診療費情報DataTable
        
        ''' <summary>
        ''' Standalone constructor. It gives the table its fixed name 特定診療費情報 and then runs
        ''' InitClass inside a BeginInit/EndInit bracket.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is assigned before any schema work starts, so the table already carries its
            ' final name while InitClass runs.
            Me.TableName = "特定診療費情報"
            ' BeginInit puts the DataTable into initialization mode. In this mode System.Data
            ' defers some setup work, such as constraints and expression columns, until EndInit is
            ' called. This call must stay paired with the EndInit two lines below.
            Me.BeginInit
            ' InitClass runs between BeginInit and EndInit. If it were moved after EndInit,
            ' whatever it adds would miss the deferred processing.
            Me.InitClass
            ' Ends initialization mode, and the table applies the work it held back since
            ' BeginInit.
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a typed table that takes its table-level settings from an existing DataTable. It
        ''' copies no columns and no rows, only the name, case sensitivity, locale, namespace,
        ''' prefix and minimum capacity.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The typed table takes the source table's name, whatever that name is, instead of the
            ' fixed name the public constructor uses.
            Me.TableName = table.TableName
            ' table.DataSet is read without a check, so the source table must belong to a DataSet,
            ' or a NullReferenceException is raised here. CaseSensitive is copied only when the
            ' table overrides its DataSet's value. A value the table inherited from its DataSet is
            ' therefore not pinned on the new table.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. A table set to ja-JP in a DataSet set
            ' to ja-JP compares equal, so Locale is left alone. A table set to en-US in a ja-JP
            ' DataSet copies en-US.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule. VB compares these strings by value, so the
            ' namespace is copied only when its text differs from the DataSet's.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, unlike the three settings
            ' above, which are copied only when they differ from the DataSet's.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Column accessors start here. Each one returns the DataColumn held in its field. DataRow
        ''' indexers accept a DataColumn, so callers can reach a value through these properties
        ''' instead of looking it up by a column-name string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険予備2
            End Get
        End Property
        
        ''' <summary>
        ''' 保険合計単位数 is the last of the 保険 columns. The accessors that follow begin the 公費1 group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費1 group uses the suffixes 指導管理料等, 単純エックス線, リハビリテーション, 精神科専門療法, 予備1, 予備2 and 合計単位数,
        ''' in that order. The 公費2 and 公費3 groups below repeat this suffix list exactly, so any
        ''' column in these groups is named by its group prefix plus one of these suffixes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1指導管理料等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1指導管理料等
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1単純エックス線Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1単純エックス線
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1精神科専門療法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1精神科専門療法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1予備2
            End Get
        End Property
        
        ''' <summary>
        ''' 合計単位数 is the last member of the 公費1 group. The same suffix also ends the 公費2 and 公費3
        ''' groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費2 group starts here and follows the 公費1 suffix order one for one, from 指導管理料等 to
        ''' 合計単位数.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2指導管理料等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2指導管理料等
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2単純エックス線Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2単純エックス線
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2精神科専門療法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2精神科専門療法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費3 group starts here. It is the last 公費 group exposed, and it uses the same suffix
        ''' order as 公費1 and 公費2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3指導管理料等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3指導管理料等
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3単純エックス線Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3単純エックス線
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3精神科専門療法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3精神科専門療法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 摘要 columns are numbered from 1 through 13 with no gaps. Each number has its own
        ''' accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要1Column() As Global.System.Data.DataColumn
            Get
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
        Public ReadOnly Property 摘要6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要7Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要8Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要9Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要13Column() As Global.System.Data.DataColumn
            Get
                ' 摘要13 is the highest-numbered 摘要 column exposed here, so code that builds names
                ' from 摘要1 upward finds a column only up to 13.
                Return Me.column摘要13
            End Get
        End Property
        
    End Class
    
    Partial Public Class 特定診療費情報Row
        
        ''' <summary>
        ''' The builder comes from System.Data, so each 特定診療費情報Row is created by its table and not
        ''' by calling New directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' MyBase.New(rb) has already attached the row to a table. This cast caches that table
            ' in its typed form, and it throws InvalidCastException if the table is not a
            ' 特定診療費情報DataTable.
            Me.table特定診療費情報 = CType(Me.Table,特定診療費情報DataTable)
        End Sub
        
    End Class
    
End Class
