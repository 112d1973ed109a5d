' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第三 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for the table's typed row events. The second argument carries the affected
    ''' 様式第三Row together with its DataRowAction, so a subscriber can use the row without casting
    ''' from DataRow. The GeneratedCode attribute marks the delegate as produced by the typed
    ''' DataSet tool.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第三RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第三RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第三RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event reports. It is assigned only in the constructor and exposed through a
        ''' read-only property, so a handler sees the same row reference for the whole event.
        ''' </summary>
        Private eventRow As 様式第三Row
        
        ''' <summary>
        ''' The kind of change that happened to the row, as a DataRowAction value such as Add,
        ''' Change, Delete, Commit or Rollback. Like eventRow, it is fixed once the argument is
        ''' built.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values exactly as passed and checks neither. A Nothing row is kept as given,
        ''' and the Row property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第三Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row reference is stored, not a snapshot of its values. Anything read through it
            ' later reflects the row's current contents, not its state when the event was raised.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored reference itself. Edits a handler makes through it therefore change
        ''' the live row in its table and can raise further change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第三Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler branch on the kind of change, for example treating DataRowAction.Add
        ''' differently from DataRowAction.Delete. The value is whatever the code that raised the
        ''' event passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第三DataTable
        
        ''' <summary>
        ''' Returns the DataColumn object held in column保険請求額保険分. Passing a column object to the
        ''' DataRow indexer avoids the by-name search that the String indexer performs.
        ''' DebuggerNonUserCode lets the debugger step over this one-line getter when Just My Code
        ''' is on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' Same pattern: it hands back the stored column object. One column object is shared by
        ''' every row of the table, so it can be fetched once and reused across a loop over Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額保険分 and 利用者負担額公費分 follow the same 保険分/公費分 suffix pairing as the two 保険請求額 columns
        ''' above. Each getter only returns its own field and relates to no other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額保険分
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
        ''' 軽減率 is a single column with no numbered variants, unlike the 21/24 pairs that follow it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減率
            End Get
        End Property
        
        ''' <summary>
        ''' 受領すべき利用者負担の総額, 軽減額, 軽減後利用者負担額 and 備考 each come as two properties suffixed 21 and 24.
        ''' Nothing connects a 21 column to its 24 partner, so code handling both has to name each
        ''' one explicitly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額24
            End Get
        End Property
        
        ''' <summary>
        ''' 軽減額21 and 軽減額24 are independent columns. No getter here derives one from the other or
        ''' from 軽減率, so any such relation lies in whatever code writes the rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額24
            End Get
        End Property
        
        ''' <summary>
        ''' The 備考 pair closes the 21/24 group. As with the others, only suffixes 21 and 24 exist;
        ''' there is no 備考22 or 備考23.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考24
            End Get
        End Property
        
        ''' <summary>
        ''' This starts eight runs of four accessors numbered 1 to 4: サービス内容, サービスコード, 費用単価, 負担限度額,
        ''' 日数, 費用額, 保険分 and 利用者負担額. In every run the same digit n marks the n-th member, for
        ''' example サービスコード2, 費用単価2 and 日数2.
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
        
        ''' <summary>
        ''' サービスコード1 to サービスコード4 use the same 1–4 numbering as サービス内容. Because each getter is
        ''' written out separately, a fifth position would need its own field and property rather
        ''' than a change to an existing one.
        ''' </summary>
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
        
        ''' <summary>
        ''' 費用単価1 to 費用単価4 are separate column objects. Code that walks positions 1 to 4 has to list
        ''' the four properties or build the column names, since no indexed accessor exists here.
        ''' </summary>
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
        
        ''' <summary>
        ''' 負担限度額1 to 負担限度額4 only expose columns. No getter compares a 負担限度額 value with the 費用単価 of
        ''' the same digit.
        ''' </summary>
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
        
        ''' <summary>
        ''' 日数1 to 日数4 continue the 1–4 runs. Just like every other column getter here, these return
        ''' references and read no row data.
        ''' </summary>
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
        
        ''' <summary>
        ''' 費用額1 to 費用額4 are stored columns. Their getters compute nothing from 費用単価 or 日数 of the
        ''' same digit.
        ''' </summary>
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
        
        ''' <summary>
        ''' 保険分1 to 保険分4 follow the same four-position numbering. The digit matches the 保険分
        ''' position, not a 公費 slot.
        ''' </summary>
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
        ''' 公費日数 uses two-digit suffixes: the first digit runs from 1 to 3 and the second from 1 to
        ''' 4, giving twelve properties from 公費日数11 to 公費日数34. For example, 公費日数23 pairs first digit
        ''' 2 with second digit 3, and there is no 公費日数15 or 公費日数41.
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
        
        ''' <summary>
        ''' Second row of the 公費日数 grid, suffixes 21 to 24. Its second digit lines up with the 1–4
        ''' numbering of the single-digit runs above.
        ''' </summary>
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
        
        ''' <summary>
        ''' Third and last row of the grid, suffixes 31 to 34. The first digit never exceeds 3, the
        ''' same upper bound as 公費1分請求額 to 公費3分請求額.
        ''' </summary>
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
        ''' 公費分 repeats the 公費日数 grid exactly (11–14, 21–24, 31–34). Every 公費日数xy property therefore
        ''' has a 公費分xy property with the same suffix, twelve in each grid.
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
        
        ''' <summary>
        ''' Second row of the 公費分 grid. The mapping to 公費日数21 to 公費日数24 is one-to-one by suffix.
        ''' </summary>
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
        
        ''' <summary>
        ''' Third row of the 公費分 grid, suffixes 31 to 34. This completes the twelve 公費分 accessors.
        ''' </summary>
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
        ''' 利用者負担額1 to 利用者負担額4 are the last of the single-digit runs. With these, all eight runs
        ''' reach suffix 4.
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
        ''' 費用額合計, 公費分合計 and 利用者負担額合計 are plain column accessors. They compute no total, and their
        ''' values are not derived here from the numbered 費用額, 公費分 or 利用者負担額 columns.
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
        ''' 保険分請求額 is a single column, while the three numbered 公費 slots each get their own 請求額
        ''' column in the next three getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1分請求額 to 公費3分請求額 use the 1–3 slot numbering that also appears as the first digit of
        ''' the 公費日数 and 公費分 grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1分本人負担月額 to 公費3分本人負担月額 repeat that 1–3 slot numbering, one column per slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分本人負担月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分本人負担月額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分本人負担月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分本人負担月額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分本人負担月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分本人負担月額
            End Get
        End Property
        
        ''' <summary>
        ''' 給付 is a single column with no numbered variants.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        ''' <summary>
        ''' 枚中 and 枚目 are two independent columns. No getter here compares them or limits one by the
        ''' other.
        ''' </summary>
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
        ''' Appends an already created 様式第三Row to this table. DataRowCollection.Add throws if the
        ''' row already belongs to this table or to another one, and enforces the table's
        ''' constraints; on success the row's RowState becomes Added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第三Row(ByVal row As 様式第三Row)
            ' Rows.Add raises the table's RowChanging and RowChanged events with DataRowAction.Add
            ' before it returns, so handlers run inside this call.
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
    Partial Public Class 様式第三Row
        
        ''' <summary>
        ''' A DataRow can only be built from a DataRowBuilder, which DataTable.NewRow supplies
        ''' through NewRowFromBuilder. Friend prevents other assemblies from constructing rows
        ''' directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' This call must come first, because the base constructor is what links the row to its
            ' table; Me.Table is not set until it returns.
            MyBase.New(rb)
            ' Caches the owning table as its typed class so every property can reach its column
            ' objects without a cast on each access. If the row's table is not a 様式第三DataTable,
            ' this CType throws InvalidCastException and no row is returned.
            Me.table様式第三 = CType(Me.Table,様式第三DataTable)
        End Sub
        
        ''' <summary>
        ''' Integer view of the 公費1負担者番号 cell. The indexer returns Object, and a cell holding
        ''' DBNull.Value cannot be converted to Integer, so callers that may meet an empty cell
        ''' should test it first with the row's IsNull method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As Integer
            Get
                ' CType on an Object uses the VB conversion rules. A stored Integer comes back
                ' unchanged, a numeric string such as "42" becomes 42, and a Double is rounded to
                ' the nearest even whole number, so 2.5 gives 2 and 3.5 gives 4.
                Try 
                    Return CType(Me(Me.table様式第三.公費1負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Any InvalidCastException from the conversion takes this path, whatever its
                    ' cause, and is rethrown as StrongTypingException with the original kept as
                    ' InnerException. Callers therefore see one exception type from every typed
                    ' getter.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter writes through the DataRow indexer, which converts the value to the
                ' column's DataType and raises the table's ColumnChanging and ColumnChanged
                ' events. It throws if the column rejects the value, for example when the column
                ' is read-only. An Integer can never be DBNull, so clearing the cell requires the
                ' indexer with DBNull.Value.
                Me(Me.table様式第三.公費1負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read, convert and wrap pattern as 公費1負担者番号. Each getter stands alone, so having set
        ''' 公費1負担者番号 says nothing about whether this cell holds a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費1受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費1受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 公費2 and 公費3 repeat the 負担者番号/受給者番号 pair for slots 2 and 3. That gives three pairs,
        ''' matching the 1–3 range of the table's 公費 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費2負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費2負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading 公費2受給者番号 on a row where slot 2 holds DBNull throws StrongTypingException, even
        ''' if the slot 1 properties read without error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費2受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費2受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The slot 3 pair completes the numbered 公費 properties on the row. Its conversion and
        ''' error handling are identical to slots 1 and 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費3負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費3負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費3受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費3受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String view of 被保険者番号. CType of DBNull.Value to String also throws InvalidCastException
        ''' rather than returning Nothing or an empty string, so the same wrapping applies. A stored
        ''' number comes back as its text, so 123 reads as "123".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.被保険者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 整理番号 converts to Integer, so if the cell held the string "0012" it would read back as 12
        ''' and the leading zeros would be gone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.整理番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the string exactly as given, with no trimming or width conversion.
        ''' Full-width "ア" and half-width "ｱ" are therefore different values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.フリガナColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and write follow the same pattern as フリガナ. An empty string is an ordinary value
        ''' here and reads back without error, unlike a cell holding DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.氏名Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 生年月日 is held as text, not as a Date. No format is checked and no parsing happens here;
        ''' the property only converts and stores the string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    ' If the row has been deleted, reading the indexer throws
                    ' DeletedRowInaccessibleException. That is not an InvalidCastException, so it
                    ' passes through this getter unwrapped, as it does for every getter in this
                    ' class.
                    Return CType(Me(Me.table様式第三.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing to a deleted row also throws from the indexer. When the row is not in an
                ' edit begun with BeginEdit, the new value takes effect immediately, with RowState
                ' becoming Modified if the row was Unchanged.
                Me(Me.table様式第三.生年月日Column) = value
            End Set
        End Property
        
    End Class
    
End Class
