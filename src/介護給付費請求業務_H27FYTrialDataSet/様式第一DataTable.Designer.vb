Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第一DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第一Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆者助成単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆者助成単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆者助成費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆者助成費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆者助成公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆者助成公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆体験者件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆体験者件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆体験者単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆体験者単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆体験者費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆体験者費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆体験者公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆体験者公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有機ヒ素緊急措置件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有機ヒ素緊急措置件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有機ヒ素緊急措置単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有機ヒ素緊急措置単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有機ヒ素緊急措置費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有機ヒ素緊急措置費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有機ヒ素緊急措置公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有機ヒ素緊急措置公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 水俣病総合対策メチル水銀件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column水俣病総合対策メチル水銀件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 水俣病総合対策メチル水銀単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column水俣病総合対策メチル水銀単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 水俣病総合対策メチル水銀費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column水俣病総合対策メチル水銀費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 水俣病総合対策メチル水銀公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column水俣病総合対策メチル水銀公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 石綿救済措置件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column石綿救済措置件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 石綿救済措置単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column石綿救済措置単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 石綿救済措置費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column石綿救済措置費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 石綿救済措置公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column石綿救済措置公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障害者支援措置件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障害者支援措置件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障害者支援措置単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障害者支援措置単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障害者支援措置費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障害者支援措置費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障害者支援措置公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障害者支援措置公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中国残留邦人等件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中国残留邦人等件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中国残留邦人等単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中国残留邦人等単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中国残留邦人等費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中国残留邦人等費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中国残留邦人等公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中国残留邦人等公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求公費請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求公費請求額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第一Row
            Get
                Return CType(Me.Rows(index),様式第一Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第一RowChanging As 様式第一RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第一RowChanged As 様式第一RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第一RowDeleting As 様式第一RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第一RowDeleted As 様式第一RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第一Row(ByVal row As 様式第一Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第一Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 事業者番号 As String,  _
                    ByVal 請求事業所名称 As String,  _
                    ByVal 請求事業所郵便番号 As String,  _
                    ByVal 請求事業所所在地 As String,  _
                    ByVal 請求事業所連絡先 As String,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険請求件数合計 As Integer,  _
                    ByVal 保険請求単位数合計 As Integer,  _
                    ByVal 保険請求費用合計 As Integer,  _
                    ByVal 保険請求保険請求額合計 As Integer,  _
                    ByVal 保険請求公費請求額合計 As Integer,  _
                    ByVal 保険請求利用者負担合計 As Integer,  _
                    ByVal 居宅介護支援件数 As Integer,  _
                    ByVal 居宅介護支援単位数 As Integer,  _
                    ByVal 居宅介護支援費用合計 As Integer,  _
                    ByVal 居宅介護支援保険請求額 As Integer,  _
                    ByVal 居宅介護支援公費請求額 As Integer,  _
                    ByVal 居宅介護支援利用者負担 As Integer,  _
                    ByVal 居宅サービス施設サービス件数 As Integer,  _
                    ByVal 居宅サービス施設サービス単位数 As Integer,  _
                    ByVal 居宅サービス施設サービス費用合計 As Integer,  _
                    ByVal 居宅サービス施設サービス保険請求額 As Integer,  _
                    ByVal 居宅サービス施設サービス公費請求額 As Integer,  _
                    ByVal 居宅サービス施設サービス利用者負担 As Integer,  _
                    ByVal 生保居宅施設サービス件数 As Integer,  _
                    ByVal 生保居宅施設サービス単位数 As Integer,  _
                    ByVal 生保居宅施設サービス費用合計 As Integer,  _
                    ByVal 生保居宅施設サービス公費請求額 As Integer,  _
                    ByVal 生保居宅介護支援件数 As Integer,  _
                    ByVal 生保居宅介護支援単位数 As Integer,  _
                    ByVal 生保居宅介護支援費用合計 As Integer,  _
                    ByVal 生保居宅介護支援公費請求額 As Integer,  _
                    ByVal 感染症件数 As Integer,  _
                    ByVal 感染症単位数 As Integer,  _
                    ByVal 感染症費用合計 As Integer,  _
                    ByVal 感染症公費請求額 As Integer,  _
                    ByVal 障自通院医療件数 As Integer,  _
                    ByVal 障自通院医療単位数 As Integer,  _
                    ByVal 障自通院医療費用合計 As Integer,  _
                    ByVal 障自通院医療公費請求額 As Integer,  _
                    ByVal 障自更正医療件数 As Integer,  _
                    ByVal 障自更正医療単位数 As Integer,  _
                    ByVal 障自更正医療費用合計 As Integer,  _
                    ByVal 障自更正医療公費請求額 As Integer,  _
                    ByVal 原爆一般件数 As Integer,  _
                    ByVal 原爆一般単位数 As Integer,  _
                    ByVal 原爆一般費用合計 As Integer,  _
                    ByVal 原爆一般公費請求額 As Integer,  _
                    ByVal 特定疾患件数 As Integer,  _
                    ByVal 特定疾患単位数 As Integer,  _
                    ByVal 特定疾患費用合計 As Integer,  _
                    ByVal 特定疾患公費請求額 As Integer,  _
                    ByVal 被爆者助成件数 As Integer,  _
                    ByVal 被爆者助成単位数 As Integer,  _
                    ByVal 被爆者助成費用合計 As Integer,  _
                    ByVal 被爆者助成公費請求額 As Integer,  _
                    ByVal 被爆体験者件数 As Integer,  _
                    ByVal 被爆体験者単位数 As Integer,  _
                    ByVal 被爆体験者費用合計 As Integer,  _
                    ByVal 被爆体験者公費請求額 As Integer,  _
                    ByVal 有機ヒ素緊急措置件数 As Integer,  _
                    ByVal 有機ヒ素緊急措置単位数 As Integer,  _
                    ByVal 有機ヒ素緊急措置費用合計 As Integer,  _
                    ByVal 有機ヒ素緊急措置公費請求額 As Integer,  _
                    ByVal 水俣病総合対策メチル水銀件数 As Integer,  _
                    ByVal 水俣病総合対策メチル水銀単位数 As Integer,  _
                    ByVal 水俣病総合対策メチル水銀費用合計 As Integer,  _
                    ByVal 水俣病総合対策メチル水銀公費請求額 As Integer,  _
                    ByVal 石綿救済措置件数 As Integer,  _
                    ByVal 石綿救済措置単位数 As Integer,  _
                    ByVal 石綿救済措置費用合計 As Integer,  _
                    ByVal 石綿救済措置公費請求額 As Integer,  _
                    ByVal 障害者支援措置件数 As Integer,  _
                    ByVal 障害者支援措置単位数 As Integer,  _
                    ByVal 障害者支援措置費用合計 As Integer,  _
                    ByVal 障害者支援措置公費請求額 As Integer,  _
                    ByVal 中国残留邦人等件数 As Integer,  _
                    ByVal 中国残留邦人等単位数 As Integer,  _
                    ByVal 中国残留邦人等費用合計 As Integer,  _
                    ByVal 中国残留邦人等公費請求額 As Integer,  _
                    ByVal 公費請求公費請求額合計 As Integer) As 様式第一Row
            Dim row様式第一Row As 様式第一Row = CType(Me.NewRow,様式第一Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 事業者番号, 請求事業所名称, 請求事業所郵便番号, 請求事業所所在地, 請求事業所連絡先, 実施年月, 保険請求件数合計, 保険請求単位数合計, 保険請求費用合計, 保険請求保険請求額合計, 保険請求公費請求額合計, 保険請求利用者負担合計, 居宅介護支援件数, 居宅介護支援単位数, 居宅介護支援費用合計, 居宅介護支援保険請求額, 居宅介護支援公費請求額, 居宅介護支援利用者負担, 居宅サービス施設サービス件数, 居宅サービス施設サービス単位数, 居宅サービス施設サービス費用合計, 居宅サービス施設サービス保険請求額, 居宅サービス施設サービス公費請求額, 居宅サービス施設サービス利用者負担, 生保居宅施設サービス件数, 生保居宅施設サービス単位数, 生保居宅施設サービス費用合計, 生保居宅施設サービス公費請求額, 生保居宅介護支援件数, 生保居宅介護支援単位数, 生保居宅介護支援費用合計, 生保居宅介護支援公費請求額, 感染症件数, 感染症単位数, 感染症費用合計, 感染症公費請求額, 障自通院医療件数, 障自通院医療単位数, 障自通院医療費用合計, 障自通院医療公費請求額, 障自更正医療件数, 障自更正医療単位数, 障自更正医療費用合計, 障自更正医療公費請求額, 原爆一般件数, 原爆一般単位数, 原爆一般費用合計, 原爆一般公費請求額, 特定疾患件数, 特定疾患単位数, 特定疾患費用合計, 特定疾患公費請求額, 被爆者助成件数, 被爆者助成単位数, 被爆者助成費用合計, 被爆者助成公費請求額, 被爆体験者件数, 被爆体験者単位数, 被爆体験者費用合計, 被爆体験者公費請求額, 有機ヒ素緊急措置件数, 有機ヒ素緊急措置単位数, 有機ヒ素緊急措置費用合計, 有機ヒ素緊急措置公費請求額, 水俣病総合対策メチル水銀件数, 水俣病総合対策メチル水銀単位数, 水俣病総合対策メチル水銀費用合計, 水俣病総合対策メチル水銀公費請求額, 石綿救済措置件数, 石綿救済措置単位数, 石綿救済措置費用合計, 石綿救済措置公費請求額, 障害者支援措置件数, 障害者支援措置単位数, 障害者支援措置費用合計, 障害者支援措置公費請求額, 中国残留邦人等件数, 中国残留邦人等単位数, 中国残留邦人等費用合計, 中国残留邦人等公費請求額, 公費請求公費請求額合計}
            row様式第一Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第一Row)
            Return row様式第一Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第一DataTable = CType(MyBase.Clone,様式第一DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第一DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column事業者番号 = MyBase.Columns("事業者番号")
            Me.column請求事業所名称 = MyBase.Columns("請求事業所名称")
            Me.column請求事業所郵便番号 = MyBase.Columns("請求事業所郵便番号")
            Me.column請求事業所所在地 = MyBase.Columns("請求事業所所在地")
            Me.column請求事業所連絡先 = MyBase.Columns("請求事業所連絡先")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険請求件数合計 = MyBase.Columns("保険請求件数合計")
            Me.column保険請求単位数合計 = MyBase.Columns("保険請求単位数合計")
            Me.column保険請求費用合計 = MyBase.Columns("保険請求費用合計")
            Me.column保険請求保険請求額合計 = MyBase.Columns("保険請求保険請求額合計")
            Me.column保険請求公費請求額合計 = MyBase.Columns("保険請求公費請求額合計")
            Me.column保険請求利用者負担合計 = MyBase.Columns("保険請求利用者負担合計")
            Me.column居宅介護支援件数 = MyBase.Columns("居宅介護支援件数")
            Me.column居宅介護支援単位数 = MyBase.Columns("居宅介護支援単位数")
            Me.column居宅介護支援費用合計 = MyBase.Columns("居宅介護支援費用合計")
            Me.column居宅介護支援保険請求額 = MyBase.Columns("居宅介護支援保険請求額")
            Me.column居宅介護支援公費請求額 = MyBase.Columns("居宅介護支援公費請求額")
            Me.column居宅介護支援利用者負担 = MyBase.Columns("居宅介護支援利用者負担")
            Me.column居宅サービス施設サービス件数 = MyBase.Columns("居宅サービス施設サービス件数")
            Me.column居宅サービス施設サービス単位数 = MyBase.Columns("居宅サービス施設サービス単位数")
            Me.column居宅サービス施設サービス費用合計 = MyBase.Columns("居宅サービス施設サービス費用合計")
            Me.column居宅サービス施設サービス保険請求額 = MyBase.Columns("居宅サービス施設サービス保険請求額")
            Me.column居宅サービス施設サービス公費請求額 = MyBase.Columns("居宅サービス施設サービス公費請求額")
            Me.column居宅サービス施設サービス利用者負担 = MyBase.Columns("居宅サービス施設サービス利用者負担")
            Me.column生保居宅施設サービス件数 = MyBase.Columns("生保居宅施設サービス件数")
            Me.column生保居宅施設サービス単位数 = MyBase.Columns("生保居宅施設サービス単位数")
            Me.column生保居宅施設サービス費用合計 = MyBase.Columns("生保居宅施設サービス費用合計")
            Me.column生保居宅施設サービス公費請求額 = MyBase.Columns("生保居宅施設サービス公費請求額")
            Me.column生保居宅介護支援件数 = MyBase.Columns("生保居宅介護支援件数")
            Me.column生保居宅介護支援単位数 = MyBase.Columns("生保居宅介護支援単位数")
            Me.column生保居宅介護支援費用合計 = MyBase.Columns("生保居宅介護支援費用合計")
            Me.column生保居宅介護支援公費請求額 = MyBase.Columns("生保居宅介護支援公費請求額")
            Me.column感染症件数 = MyBase.Columns("感染症件数")
            Me.column感染症単位数 = MyBase.Columns("感染症単位数")
            Me.column感染症費用合計 = MyBase.Columns("感染症費用合計")
            Me.column感染症公費請求額 = MyBase.Columns("感染症公費請求額")
            Me.column障自通院医療件数 = MyBase.Columns("障自通院医療件数")
            Me.column障自通院医療単位数 = MyBase.Columns("障自通院医療単位数")
            Me.column障自通院医療費用合計 = MyBase.Columns("障自通院医療費用合計")
            Me.column障自通院医療公費請求額 = MyBase.Columns("障自通院医療公費請求額")
            Me.column障自更正医療件数 = MyBase.Columns("障自更正医療件数")
            Me.column障自更正医療単位数 = MyBase.Columns("障自更正医療単位数")
            Me.column障自更正医療費用合計 = MyBase.Columns("障自更正医療費用合計")
            Me.column障自更正医療公費請求額 = MyBase.Columns("障自更正医療公費請求額")
            Me.column原爆一般件数 = MyBase.Columns("原爆一般件数")
            Me.column原爆一般単位数 = MyBase.Columns("原爆一般単位数")
            Me.column原爆一般費用合計 = MyBase.Columns("原爆一般費用合計")
            Me.column原爆一般公費請求額 = MyBase.Columns("原爆一般公費請求額")
            Me.column特定疾患件数 = MyBase.Columns("特定疾患件数")
            Me.column特定疾患単位数 = MyBase.Columns("特定疾患単位数")
            Me.column特定疾患費用合計 = MyBase.Columns("特定疾患費用合計")
            Me.column特定疾患公費請求額 = MyBase.Columns("特定疾患公費請求額")
            Me.column被爆者助成件数 = MyBase.Columns("被爆者助成件数")
            Me.column被爆者助成単位数 = MyBase.Columns("被爆者助成単位数")
            Me.column被爆者助成費用合計 = MyBase.Columns("被爆者助成費用合計")
            Me.column被爆者助成公費請求額 = MyBase.Columns("被爆者助成公費請求額")
            Me.column被爆体験者件数 = MyBase.Columns("被爆体験者件数")
            Me.column被爆体験者単位数 = MyBase.Columns("被爆体験者単位数")
            Me.column被爆体験者費用合計 = MyBase.Columns("被爆体験者費用合計")
            Me.column被爆体験者公費請求額 = MyBase.Columns("被爆体験者公費請求額")
            Me.column有機ヒ素緊急措置件数 = MyBase.Columns("有機ヒ素緊急措置件数")
            Me.column有機ヒ素緊急措置単位数 = MyBase.Columns("有機ヒ素緊急措置単位数")
            Me.column有機ヒ素緊急措置費用合計 = MyBase.Columns("有機ヒ素緊急措置費用合計")
            Me.column有機ヒ素緊急措置公費請求額 = MyBase.Columns("有機ヒ素緊急措置公費請求額")
            Me.column水俣病総合対策メチル水銀件数 = MyBase.Columns("水俣病総合対策メチル水銀件数")
            Me.column水俣病総合対策メチル水銀単位数 = MyBase.Columns("水俣病総合対策メチル水銀単位数")
            Me.column水俣病総合対策メチル水銀費用合計 = MyBase.Columns("水俣病総合対策メチル水銀費用合計")
            Me.column水俣病総合対策メチル水銀公費請求額 = MyBase.Columns("水俣病総合対策メチル水銀公費請求額")
            Me.column石綿救済措置件数 = MyBase.Columns("石綿救済措置件数")
            Me.column石綿救済措置単位数 = MyBase.Columns("石綿救済措置単位数")
            Me.column石綿救済措置費用合計 = MyBase.Columns("石綿救済措置費用合計")
            Me.column石綿救済措置公費請求額 = MyBase.Columns("石綿救済措置公費請求額")
            Me.column障害者支援措置件数 = MyBase.Columns("障害者支援措置件数")
            Me.column障害者支援措置単位数 = MyBase.Columns("障害者支援措置単位数")
            Me.column障害者支援措置費用合計 = MyBase.Columns("障害者支援措置費用合計")
            Me.column障害者支援措置公費請求額 = MyBase.Columns("障害者支援措置公費請求額")
            Me.column中国残留邦人等件数 = MyBase.Columns("中国残留邦人等件数")
            Me.column中国残留邦人等単位数 = MyBase.Columns("中国残留邦人等単位数")
            Me.column中国残留邦人等費用合計 = MyBase.Columns("中国残留邦人等費用合計")
            Me.column中国残留邦人等公費請求額 = MyBase.Columns("中国残留邦人等公費請求額")
            Me.column公費請求公費請求額合計 = MyBase.Columns("公費請求公費請求額合計")
        End Sub
        
    End Class
    
End Class
