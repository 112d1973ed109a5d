' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 緊急時施設療養情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Delegate for the 緊急時施設療養情報 table's row events. The second parameter gives handlers the typed
    ''' 緊急時施設療養情報Row together with the DataRowAction, so they can read its 摘要 properties directly.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 緊急時施設療養情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 緊急時施設療養情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 緊急時施設療養情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Set once by the constructor; nothing in the class changes it afterwards, so each
        ''' argument object stays bound to one row.
        ''' </summary>
        Private eventRow As 緊急時施設療養情報Row
        
        ''' <summary>
        ''' Recorded with eventRow. A handler reading Action gets exactly what the code that raised
        ''' the event passed in, for example DataRowAction.Add.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither parameter is validated; both are simply stored, and a Nothing row passes through
        ''' to handlers as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 緊急時施設療養情報Row, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs is constructed with no arguments; the row and action are kept only in this
            ' class's own fields.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Hands back the typed row, so a handler can read e.Row.摘要3 without a cast, subject to the
        ''' DBNull rule of that property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 緊急時施設療養情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Reports which kind of change the event concerns; compare against members such as
        ''' DataRowAction.Change or DataRowAction.Delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 緊急時施設療養情報DataTable
        
        ''' <summary>
        ''' One private DataColumn field per column of 緊急時施設療養情報, each returned unchanged by the
        ''' property of the same name plus Column. The two constructors below do not assign them.
        ''' </summary>
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column緊急時施設療養情報レコード順次番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 傷病名 and 治療開始年月日 columns come in numbered sets of three. Each number is a separate
        ''' column and field, so code handling all three must address 1, 2 and 3 one by one.
        ''' </summary>
        Private column緊急時傷病名1 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名2 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名3 As Global.System.Data.DataColumn
        
        Private column緊急時治療開始年月日1 As Global.System.Data.DataColumn
        
        Private column緊急時治療開始年月日2 As Global.System.Data.DataColumn
        
        Private column緊急時治療開始年月日3 As Global.System.Data.DataColumn
        
        Private column往診日数 As Global.System.Data.DataColumn
        
        Private column往診医療機関名 As Global.System.Data.DataColumn
        
        Private column通院日数 As Global.System.Data.DataColumn
        
        Private column通院医療機関名 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理単位数 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理日数 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理小計 As Global.System.Data.DataColumn
        
        Private columnリハビリテーション点数 As Global.System.Data.DataColumn
        
        Private column処置点数 As Global.System.Data.DataColumn
        
        Private column手術点数 As Global.System.Data.DataColumn
        
        Private column麻酔点数 As Global.System.Data.DataColumn
        
        Private column放射線治療点数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Twenty 摘要 fields, 摘要1 to 摘要20, are separate columns rather than one list. There is no
        ''' indexed accessor here, so a loop over them has to choose the property for each number
        ''' itself.
        ''' </summary>
        Private column摘要1 As Global.System.Data.DataColumn
        
        Private column摘要2 As Global.System.Data.DataColumn
        
        Private column摘要3 As Global.System.Data.DataColumn
        
        Private column摘要4 As Global.System.Data.DataColumn
        
        Private column摘要5 As Global.System.Data.DataColumn
        
        Private column摘要6 As Global.System.Data.DataColumn
        
        Private column摘要7 As Global.System.Data.DataColumn
        
        Private column摘要8 As Global.System.Data.DataColumn
        
        Private column摘要9 As Global.System.Data.DataColumn
        
        Private column摘要10 As Global.System.Data.DataColumn
        
        Private column摘要11 As Global.System.Data.DataColumn
        
        Private column摘要12 As Global.System.Data.DataColumn
        
        Private column摘要13 As Global.System.Data.DataColumn
        
        Private column摘要14 As Global.System.Data.DataColumn
        
        Private column摘要15 As Global.System.Data.DataColumn
        
        Private column摘要16 As Global.System.Data.DataColumn
        
        Private column摘要17 As Global.System.Data.DataColumn
        
        Private column摘要18 As Global.System.Data.DataColumn
        
        Private column摘要19 As Global.System.Data.DataColumn
        
        Private column摘要20 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Last field. Like the 摘要 columns, the row reads it through its Column property and
        ''' returns it as String.
        ''' </summary>
        Private column緊急時施設療養日合計点数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty 緊急時施設療養情報 table, naming it before initialisation and completing
        ''' InitClass inside a BeginInit/EndInit pair before returning.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The fixed name by which a DataSet's Tables collection finds this table; the
            ' StrongTypingException messages in the row class spell the same name.
            Me.TableName = "緊急時施設療養情報"
            ' BeginInit and EndInit bracket InitClass. DataTable finishes the initialisation it
            ' deferred only at EndInit, so both calls must stay in this order around InitClass.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a table of this type from the settings of another DataTable that belongs to a
        ''' DataSet. Rows and columns of the source are not carried over, and a source with no
        ''' DataSet fails with NullReferenceException at the first comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The source's name replaces the fixed 緊急時施設療養情報 name that the parameterless
            ' constructor would use.
            Me.TableName = table.TableName
            ' When the source table's CaseSensitive matches its DataSet's, nothing is assigned and
            ' the new table keeps inheriting the value from the DataSet it ends up in; only a
            ' differing value is set explicitly.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names as text. A source at en-US inside a ja-JP
            ' DataSet gives the new table an explicit en-US, while ja-JP in ja-JP leaves the
            ' locale to be inherited.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace gets the same treatment: it is assigned only when the source's namespace
            ' differs from its DataSet's.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Copied with no comparison, so after this constructor the new table always has the
            ' source's Prefix and the same MinimumCapacity.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only reserves room for that many rows; it does not limit how many
            ' rows the table can hold.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the DataColumn object, which row indexers take directly. Where an API needs a
        ''' name string, such as a Select filter, use the ColumnName of the returned object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property レコード種別コードColumn() As Global.System.Data.DataColumn
            Get
                ' Each Column getter returns the same reference on every call, so code may keep it
                ' in a local variable, e.g. Dim c = table.レコード種別コードColumn, and use it for many
                ' rows.
                Return Me.columnレコード種別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        ''' <summary>
        ''' A property read before its field is assigned returns Nothing, and any row indexer given
        ''' that Nothing fails at the indexing call, not here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時施設療養情報レコード順次番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時施設療養情報レコード順次番号
            End Get
        End Property
        
        ''' <summary>
        ''' All these getters carry DebuggerNonUserCodeAttribute, so with Just My Code enabled the
        ''' debugger steps over them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時傷病名1Column() As Global.System.Data.DataColumn
            Get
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
        Public ReadOnly Property 緊急時治療開始年月日1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療開始年月日1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療開始年月日2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療開始年月日2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療開始年月日3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療開始年月日3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 往診日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column往診日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 往診医療機関名Column() As Global.System.Data.DataColumn
            Get
                ' A getter is a single field read with no side effects, cheap enough to call once
                ' per row inside a loop.
                Return Me.column往診医療機関名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通院日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通院日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通院医療機関名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通院医療機関名
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a key that works only for rows of this table instance. DataRow rejects a column
        ''' that belongs to a different table, so a column object from a second 緊急時施設療養情報 table
        ''' cannot index rows here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療管理単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療管理単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療管理日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療管理日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時治療管理小計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時治療管理小計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property リハビリテーション点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnリハビリテーション点数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 処置点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column処置点数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 手術点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column手術点数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 麻酔点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column麻酔点数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 放射線治療点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column放射線治療点数
            End Get
        End Property
        
        ''' <summary>
        ''' 摘要1Column through 摘要20Column follow one pattern. The row properties for 摘要3 onwards
        ''' reach their cells through these, via the row's cached table reference.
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
                Return Me.column摘要13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要16Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要17Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要18Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要19Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要20Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要20
            End Get
        End Property
        
        ''' <summary>
        ''' The row's 緊急時施設療養日合計点数 property reads and writes its cell through the column this
        ''' returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時施設療養日合計点数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時施設療養日合計点数
            End Get
        End Property
        
        ''' <summary>
        ''' Typed event for this table: subscribers receive a 緊急時施設療養情報RowChangeEvent, so e.Row is
        ''' already a 緊急時施設療養情報Row. Attach a handler with AddHandler or through a WithEvents
        ''' variable.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 緊急時施設療養情報RowChanged As 緊急時施設療養情報RowChangeEventHandler
        
        ''' <summary>
        ''' Changing, Changed, Deleting and Deleted all use one handler type, so the same method may
        ''' be attached to any of them. e.Action says what kind of change occurred; which event
        ''' fired is known only from where the handler was attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 緊急時施設療養情報RowChanging As 緊急時施設療養情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 緊急時施設療養情報RowDeleted As 緊急時施設療養情報RowChangeEventHandler
        
        ''' <summary>
        ''' The four events are plain Public Event declarations, and Visual Basic allows RaiseEvent
        ''' only inside the declaring type, so only code of this class can raise them.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 緊急時施設療養情報RowDeleting As 緊急時施設療養情報RowChangeEventHandler
        
    End Class
    
    Partial Public Class 緊急時施設療養情報Row
        
        ''' <summary>
        ''' Reads the cell through the cached typed table's 摘要3Column and converts it with CType. A
        ''' cell holding DBNull.Value cannot convert to String, so the resulting
        ''' InvalidCastException is caught and rethrown as StrongTypingException. Its Japanese
        ''' message says the value of column 摘要3 in table 緊急時施設療養情報 is DBNull, and the original
        ''' exception is kept as InnerException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要3() As String
            Get
                ' Only InvalidCastException is caught. Any other exception from the row indexer,
                ' such as DeletedRowInaccessibleException when the row has been deleted, reaches
                ' the caller unchanged.
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer, which converts the value to the column's
                ' DataType and throws if it cannot. Without BeginEdit the change is committed at
                ' once, and an Unchanged row becomes Modified.
                Me(Me.table緊急時施設療養情報.摘要3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict Off, CType from Object uses Visual Basic conversion, so a cell
        ''' holding the Integer 7 reads back as the String "7" rather than failing; only DBNull
        ''' takes the exception path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要4() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要4Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty string is a real value, not DBNull: a cell set to "" reads back as "" with no
        ''' exception, so catching StrongTypingException does not distinguish an empty 摘要5 from a
        ''' missing one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要5() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter does no check of its own, neither for length nor for Nothing. A limit
                ' such as the column's MaxLength is enforced by DataTable when the value is
                ' stored.
                Me(Me.table緊急時施設療養情報.摘要5Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' To read without risking the exception, test row.IsNull(table.摘要6Column) first; IsNull is
        ''' DataRow's own check and does not cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要6() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要6Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The indexer without a version argument reads DataRowVersion.Default. That is the
        ''' proposed value while an edit begun with BeginEdit is open and the current value
        ''' otherwise, so this getter sees uncommitted edits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要7() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Inside a BeginEdit block this assignment only changes the proposed value; it
                ' becomes current at EndEdit and is dropped by CancelEdit.
                Me(Me.table緊急時施設療養情報.摘要7Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each failed read builds a new StrongTypingException and nothing is cached, so a caller
        ''' reading a DBNull cell in a loop pays for an exception each time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要8() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要8Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' To store DBNull in this column, assign DBNull.Value through the untyped indexer,
        ''' row(table.摘要9Column) = DBNull.Value, since this setter takes a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要9() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要9Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The column is addressed by its DataColumn object rather than by name, so the lookup does
        ''' not depend on the column's name string. It does depend on the row's table緊急時施設療養情報 field
        ''' holding this row's table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要10() As String
            Get
                Try 
                    ' StrongTypingException derives from DataException, so a caller catching
                    ' DataException also catches these DBNull reads.
                    Return CType(Me(Me.table緊急時施設療養情報.摘要10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要10Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A caller can tell the failures apart: StrongTypingException means the cell was DBNull,
        ''' while a read from a deleted row comes through as DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要11() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要12() As String
            Get
                Try 
                    ' The rethrown exception keeps the InvalidCastException as InnerException, so
                    ' logging it shows the conversion that failed, from DBNull to String.
                    Return CType(Me(Me.table緊急時施設療養情報.摘要12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要12Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For bulk reads where DBNull is common, reading row(table.摘要13Column) and testing TypeOf
        ''' ... Is DBNull avoids the exception cost of this getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要13() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要13Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a value through the indexer raises DataTable's ColumnChanging and
        ''' ColumnChanged events for 摘要14, so handlers attached there run during this setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要14() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要14Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Rows reached through e.Row in the row events use these same accessors, so a handler
        ''' reading e.Row.摘要15 on a row whose cell is DBNull gets the StrongTypingException inside
        ''' the handler.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要15() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要16() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要16Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A row created by NewRow and added to the table starts with DBNull in 摘要17 unless the
        ''' column has a DefaultValue, so reading it before assigning throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要17() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要17Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A value set through 摘要18 is visible to the getter at once, since both go through the
        ''' same indexer and DataRowVersion.Default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要18() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要18Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter holds no copy of its own; every read goes to the row, so after AcceptChanges
        ''' or RejectChanges it reports whatever the row now holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要19() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要19Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the 摘要 accessors. 摘要20 maps to 摘要20Column with no shift between number and
        ''' column, so 摘要n reads column 摘要n for every n from 3 to 20.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要20() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要20Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as String, so a caller that needs a number converts the text itself. For example,
        ''' a cell holding "120" gives 120 through Integer.Parse, while a DBNull cell throws
        ''' StrongTypingException before any conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時施設療養日合計点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時施設療養日合計点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時施設療養日合計点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Stores the String through the DataRow indexer, which converts it to the column's
                ' DataType. If that type is numeric, "120" is stored as a number and "abc" raises
                ' an exception.
                Me(Me.table緊急時施設療養情報.緊急時施設療養日合計点数Column) = value
            End Set
        End Property
        
    End Class
    
End Class
