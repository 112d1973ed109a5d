' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 級地区分別単位単価 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler type for the four row events at the end of 級地区分別単位単価DataTable. A method with this
    ''' signature receives the raising object as sender, and in e the typed row together with the
    ''' DataRowAction that describes the change.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 級地区分別単位単価RowChangeEventHandler(ByVal sender As Object, ByVal e As 級地区分別単位単価RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 級地区分別単位単価RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row this argument describes. It is assigned only in the constructor and exposed
        ''' read-only through Row, so every handler called with the same argument object sees the
        ''' same row.
        ''' </summary>
        Private eventRow As 級地区分別単位単価Row
        
        ''' <summary>
        ''' The System.Data.DataRowAction paired with eventRow, for example Add for a newly added
        ''' row or Delete for a removed one. Like eventRow, it is fixed once the object is built.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes both values as given, with no checks, so a Nothing row is stored and later
        ''' returned by Row unchanged. The code raising the events decides which row and action are
        ''' passed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 級地区分別単位単価Row, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs has only a parameterless constructor, so nothing is handed to the base
            ' class and all state lives in the two private fields.
            MyBase.New
            ' The two assignments have no order dependency. Both fields are private and have no
            ' setters, which keeps the argument unchanged after this point.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns eventRow typed as 級地区分別単位単価Row, so handlers reach the row's typed members
        ''' without casting from DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 級地区分別単位単価Row
            Get
                ' Returns the stored reference, not a copy of the row, so changes a handler makes
                ' through it go to the row in the table.
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers can branch on this value, for instance ignoring DataRowAction.Commit while
        ''' reacting to Change. The value is whatever the constructor was given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' DataRowAction carries FlagsAttribute, so a value can combine bits; compare with
                ' a mask or HasFlag when more than one bit might be set.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 級地区分別単位単価DataTable
        
        ''' <summary>
        ''' Each private DataColumn field here backs the read-only property of matching name further
        ''' down. Neither of the two constructors below assigns them, so each property returns
        ''' Nothing until its field is filled in.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private column級地区分 As Global.System.Data.DataColumn
        
        Private column訪問介護 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護 As Global.System.Data.DataColumn
        
        Private column訪問看護 As Global.System.Data.DataColumn
        
        Private column訪問リハビリテーション As Global.System.Data.DataColumn
        
        Private column通所介護 As Global.System.Data.DataColumn
        
        Private column通所リハビリテーション As Global.System.Data.DataColumn
        
        Private column福祉用具貸与 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The leading and trailing underscores are part of the identifier, and the property that
        ''' returns this field keeps the leading underscore as well, so code must write
        ''' _短期入所療養介護_保健施設_Column exactly.
        ''' </summary>
        Private _column短期入所療養介護_保健施設_ As Global.System.Data.DataColumn
        
        Private _column短期入所療養介護_病院_ As Global.System.Data.DataColumn
        
        Private column介護予防短期入所生活介護 As Global.System.Data.DataColumn
        
        Private _column介護予防短期入所療養介護_保健施設_ As Global.System.Data.DataColumn
        
        Private _column介護予防短期入所療養介護_病院_ As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導 As Global.System.Data.DataColumn
        
        Private _column認知症対応型共同生活介護_短期利用以外_ As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護 As Global.System.Data.DataColumn
        
        Private column介護予防居宅療養管理指導 As Global.System.Data.DataColumn
        
        Private column介護予防特定施設入所者生活介護 As Global.System.Data.DataColumn
        
        Private column地域密着型特定施設入所者生活介護 As Global.System.Data.DataColumn
        
        Private _column介護予防認知症対応型共同生活介護_短期利用以外_ As Global.System.Data.DataColumn
        
        Private _column認知症対応型共同生活介護_短期利用_ As Global.System.Data.DataColumn
        
        Private _column介護予防認知症対応型共同生活介護_短期利用_ As Global.System.Data.DataColumn
        
        Private column居宅介護支援 As Global.System.Data.DataColumn
        
        Private column介護予防支援 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設サービス As Global.System.Data.DataColumn
        
        Private column介護老人保険施設サービス As Global.System.Data.DataColumn
        
        Private column介護老人療養施設サービス As Global.System.Data.DataColumn
        
        Private column地域密着型介護老人福祉施設入所者生活介護 As Global.System.Data.DataColumn
        
        Private column介護予防訪問介護 As Global.System.Data.DataColumn
        
        Private column介護予防訪問入浴介護 As Global.System.Data.DataColumn
        
        Private column介護予防訪問看護 As Global.System.Data.DataColumn
        
        Private column介護予防訪問リハビリテーション As Global.System.Data.DataColumn
        
        Private column介護予防通所介護 As Global.System.Data.DataColumn
        
        Private column介護予防通所リハビリテーション As Global.System.Data.DataColumn
        
        Private column介護予防福祉用具貸与 As Global.System.Data.DataColumn
        
        Private column夜間対応型訪問介護 As Global.System.Data.DataColumn
        
        Private column認知症対応型通所介護 As Global.System.Data.DataColumn
        
        Private column小規模多機能型居宅介護 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型通所介護 As Global.System.Data.DataColumn
        
        Private column介護予防小規模多機能型居宅介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table of this type: it sets the name first, then runs InitClass between
        ''' BeginInit and EndInit, so that set-up is complete before the constructor returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Fixed table name. DataSet.Tables looks tables up by this string, so
            ' ds.Tables("級地区分別単位単価") finds an instance only if the name is left as written here.
            Me.TableName = "級地区分別単位単価"
            ' DataTable.BeginInit puts the table into its initialising state and EndInit ends it.
            ' InitClass runs in between, so the set-up it performs is completed together at
            ' EndInit rather than piece by piece.
            Me.BeginInit
            Me.InitClass
            ' EndInit must follow BeginInit; leaving it out would leave the table in its
            ' initialising state after the constructor returns.
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Creates a table of this type that takes over the settings of an existing DataTable,
        ''' without copying any of its columns or rows. The source table must belong to a DataSet,
        ''' because table.DataSet is read in each of the three comparisons and raises
        ''' NullReferenceException if it is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' DataTable's parameterless base constructor runs first, so the table starts with
            ' default settings that the lines below then overwrite selectively.
            MyBase.New
            ' The name is copied from the source rather than set to the fixed 級地区分別単位単価 used by
            ' the other constructor, so the new table carries whatever name the source has.
            Me.TableName = table.TableName
            ' DataTable takes CaseSensitive from its DataSet unless a value is set explicitly.
            ' Assigning it only when the source differs from its DataSet keeps the new table
            ' following its DataSet in the common case instead of pinning a value.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their text, for example table ja-JP in a ja-JP DataSet gives
            ' no assignment and the inherited locale is kept, while table en-US in a ja-JP DataSet
            ' sets en-US explicitly on the new table.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Same pattern for Namespace: only a namespace that differs from the DataSet's is set
            ' on the new table.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied with no comparison against the DataSet, so
            ' they always match the source table afterwards.
            Me.Prefix = table.Prefix
            ' MinimumCapacity is the number of rows DataTable reserves space for up front; copying
            ' it keeps the same initial sizing as the source.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the DataColumn object itself, not a value. It serves as the key in row indexing
        ''' such as row(table.IDColumn), which avoids a lookup by column name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        ''' <summary>
        ''' Each call returns the same field, so repeated calls give the same DataColumn reference
        ''' as long as that field is not reassigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 級地区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column級地区分
            End Get
        End Property
        
        ''' <summary>
        ''' ColumnName on the returned object gives the string needed where an API takes a name
        ''' instead of a DataColumn, for example in a Select filter expression.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Every column property is read-only; a column object can be read through them but never
        ''' replaced.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _短期入所療養介護_保健施設_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column短期入所療養介護_保健施設_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _短期入所療養介護_病院_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column短期入所療養介護_病院_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _介護予防短期入所療養介護_保健施設_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column介護予防短期入所療養介護_保健施設_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _介護予防短期入所療養介護_病院_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column介護予防短期入所療養介護_病院_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導
            End Get
        End Property
        
        ''' <summary>
        ''' Read before its field is assigned, this property returns Nothing, and the failure
        ''' appears later at the row indexer that receives Nothing rather than here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _認知症対応型共同生活介護_短期利用以外_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column認知症対応型共同生活介護_短期利用以外_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防居宅療養管理指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防居宅療養管理指導
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入所者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入所者生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入所者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入所者生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _介護予防認知症対応型共同生活介護_短期利用以外_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column介護予防認知症対応型共同生活介護_短期利用以外_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _認知症対応型共同生活介護_短期利用_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column認知症対応型共同生活介護_短期利用_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _介護予防認知症対応型共同生活介護_短期利用_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column介護予防認知症対応型共同生活介護_短期利用_
            End Get
        End Property
        
        ''' <summary>
        ''' All these properties carry DebuggerNonUserCodeAttribute, so with Just My Code enabled
        ''' the debugger steps over them instead of into them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防支援Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防支援
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設サービス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設サービス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人療養施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人療養施設サービス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設入所者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設入所者生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問入浴介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問入浴介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問看護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所リハビリテーション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防福祉用具貸与
            End Get
        End Property
        
        ''' <summary>
        ''' A column object returned here belongs to this table instance. DataRow rejects indexing
        ''' with a column from another table, so these objects are only useful with rows of the same
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 小規模多機能型居宅介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column小規模多機能型居宅介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the column properties. It follows the same one-field-per-property pattern as the
        ''' rest, with no computation and no side effects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防小規模多機能型居宅介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防小規模多機能型居宅介護
            End Get
        End Property
        
        ''' <summary>
        ''' Declared with the typed handler, so subscribers receive a 級地区分別単位単価RowChangeEvent rather
        ''' than the general DataRowChangeEventArgs. A handler is attached with AddHandler or
        ''' through a WithEvents variable.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分別単位単価RowChanged As 級地区分別単位単価RowChangeEventHandler
        
        ''' <summary>
        ''' All four events share one handler type, so a single method can be attached to several of
        ''' them. e.Action describes the change, but which event fired is known only from where the
        ''' handler was attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分別単位単価RowChanging As 級地区分別単位単価RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分別単位単価RowDeleted As 級地区分別単位単価RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分別単位単価RowDeleting As 級地区分別単位単価RowChangeEventHandler
        
    End Class
    
End Class
