Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタDataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護記録マスタRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担月額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療有Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定診療有
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定診療無Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定診療無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 旧措置入所者特例Column() As Global.System.Data.DataColumn
            Get
                Return Me.column旧措置入所者特例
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 介護記録マスタRow
            Get
                Return CType(Me.Rows(index),介護記録マスタRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護記録マスタRowChanging As 介護記録マスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護記録マスタRowChanged As 介護記録マスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護記録マスタRowDeleting As 介護記録マスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護記録マスタRowDeleted As 介護記録マスタRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護記録マスタRow(ByVal row As 介護記録マスタRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護記録マスタRow(ByVal 整理番号 As Integer, ByVal サービスコード As String, ByVal 時間帯 As String, ByVal 入院有 As Boolean, ByVal 入院無 As Boolean, ByVal 入院年月日 As String, ByVal 退院年月日 As String, ByVal 外泊日数 As Integer, ByVal 主傷病 As String, ByVal 入所前の状況 As String, ByVal 退所後の状況 As String, ByVal 介護の型 As String, ByVal 認定要否1 As String, ByVal 認定要否2 As String, ByVal 申請中 As Boolean, ByVal 実施年月 As String, ByVal 届出年月日 As Date, ByVal 区分支給限度基準額 As Integer, ByVal 指定居宅特定施設入居者生活介護費 As Integer, ByVal 介護予防特定施設入居者生活介護費 As Integer, ByVal 限度額適用期間開始 As Date, ByVal 限度額適用期間終了 As Date, ByVal 限度額管理期間開始 As Date, ByVal 限度額管理期間終了 As Date, ByVal 計1 As Integer, ByVal 計2 As Integer, ByVal 計3 As Integer, ByVal 計4 As Integer, ByVal 計5 As Integer, ByVal 計6 As Integer, ByVal 計7 As Integer, ByVal 計8 As Integer, ByVal 計9 As Integer, ByVal 計10 As Integer, ByVal 計11 As Integer, ByVal 計12 As Integer, ByVal 計13 As Integer, ByVal 計14 As Integer, ByVal 計15 As Integer, ByVal 計16 As Integer, ByVal 計17 As Integer, ByVal 計18 As Integer, ByVal 計19 As Integer, ByVal 計20 As Integer, ByVal 計21 As Integer, ByVal 計22 As Integer, ByVal 計23 As Integer, ByVal 計24 As Integer, ByVal 計25 As Integer, ByVal 計26 As Integer, ByVal 計27 As Integer, ByVal 計28 As Integer, ByVal 計29 As Integer, ByVal 計30 As Integer, ByVal 計31 As Integer, ByVal 実1 As Integer, ByVal 実2 As Integer, ByVal 実3 As Integer, ByVal 実4 As Integer, ByVal 実5 As Integer, ByVal 実6 As Integer, ByVal 実7 As Integer, ByVal 実8 As Integer, ByVal 実9 As Integer, ByVal 実10 As Integer, ByVal 実11 As Integer, ByVal 実12 As Integer, ByVal 実13 As Integer, ByVal 実14 As Integer, ByVal 実15 As Integer, ByVal 実16 As Integer, ByVal 実17 As Integer, ByVal 実18 As Integer, ByVal 実19 As Integer, ByVal 実20 As Integer, ByVal 実21 As Integer, ByVal 実22 As Integer, ByVal 実23 As Integer, ByVal 実24 As Integer, ByVal 実25 As Integer, ByVal 実26 As Integer, ByVal 実27 As Integer, ByVal 実28 As Integer, ByVal 実29 As Integer, ByVal 実30 As Integer, ByVal 実31 As Integer, ByVal 予定計 As Short, ByVal サービス識別 As String, ByVal 基準該当 As String, ByVal 緊急時診療有 As Boolean, ByVal 緊急時診療無 As Boolean, ByVal 単位数単価 As Decimal, ByVal 緊急時傷病名1 As String, ByVal 緊急時傷病名2 As String, ByVal 緊急時傷病名3 As String, ByVal 緊急時治療開始月日1 As String, ByVal 緊急時治療開始月日2 As String, ByVal 緊急時治療開始月日3 As String, ByVal リハビリテーション As Integer, ByVal 処置 As Integer, ByVal 手術 As Integer, ByVal 麻酔 As Integer, ByVal 放射線治療 As Integer, ByVal 往診日数 As Integer, ByVal 医療機関名往診 As String, ByVal 通院日数 As Integer, ByVal 医療機関名通院 As String, ByVal 摘要 As String, ByVal 摘要1 As String, ByVal 摘要2 As String, ByVal 摘要3 As String, ByVal 摘要4 As String, ByVal 摘要5 As String, ByVal 特定診療傷病名 As String, ByVal 識別番号1 As String, ByVal 識別番号2 As String, ByVal 識別番号3 As String, ByVal 識別番号4 As String, ByVal 識別番号5 As String, ByVal 回数1 As Integer, ByVal 回数2 As Integer, ByVal 回数3 As Integer, ByVal 回数4 As Integer, ByVal 回数5 As Integer, ByVal 特定診療摘要 As String, ByVal 低所得者対策 As Boolean, ByVal 認識番号 As String, ByVal 特定診療の内容 As String, ByVal 特定診療単位数 As Integer, ByVal 回数 As Integer, ByVal サービス内容1 As String, ByVal サービス内容2 As String, ByVal サービス内容3 As String, ByVal サービス内容4 As String, ByVal サービスコード1 As String, ByVal サービスコード2 As String, ByVal サービスコード3 As String, ByVal サービスコード4 As String, ByVal 費用単価1 As Decimal, ByVal 費用単価2 As Decimal, ByVal 費用単価3 As Decimal, ByVal 費用単価4 As Decimal, ByVal 負担限度額1 As Decimal, ByVal 負担限度額2 As Decimal, ByVal 負担限度額3 As Decimal, ByVal 負担限度額4 As Decimal, ByVal 日数1 As Integer, ByVal 日数2 As Integer, ByVal 日数3 As Integer, ByVal 日数4 As Integer, ByVal 費用額1 As Decimal, ByVal 費用額2 As Decimal, ByVal 費用額3 As Decimal, ByVal 費用額4 As Decimal, ByVal 保険分1 As Decimal, ByVal 保険分2 As Decimal, ByVal 保険分3 As Decimal, ByVal 保険分4 As Decimal, ByVal 公費日数1 As Integer, ByVal 公費日数2 As Integer, ByVal 公費日数3 As Integer, ByVal 公費日数4 As Integer, ByVal 公費分1 As Decimal, ByVal 公費分2 As Decimal, ByVal 公費分3 As Decimal, ByVal 公費分4 As Decimal, ByVal 利用者負担額1 As Decimal, ByVal 利用者負担額2 As Decimal, ByVal 利用者負担額3 As Decimal, ByVal 利用者負担額4 As Decimal, ByVal 費用額合計 As Decimal, ByVal 公費分合計 As Decimal, ByVal 利用者負担額合計 As Decimal, ByVal 保険分請求額 As Decimal, ByVal 公費分請求額 As Decimal, ByVal 公費分本人負担月額 As Decimal, ByVal 特定診療有 As Boolean, ByVal 特定診療無 As Boolean, ByVal 旧措置入所者特例 As String) As 介護記録マスタRow
            Dim rowAdd介護記録マスタRow As 介護記録マスタRow = CType(Me.NewRow,介護記録マスタRow)
            Dim columnValuesArray() As Object = New Object() {整理番号, サービスコード, 時間帯, 入院有, 入院無, 入院年月日, 退院年月日, 外泊日数, 主傷病, 入所前の状況, 退所後の状況, 介護の型, 認定要否1, 認定要否2, 申請中, 実施年月, 届出年月日, 区分支給限度基準額, 指定居宅特定施設入居者生活介護費, 介護予防特定施設入居者生活介護費, 限度額適用期間開始, 限度額適用期間終了, 限度額管理期間開始, 限度額管理期間終了, 計1, 計2, 計3, 計4, 計5, 計6, 計7, 計8, 計9, 計10, 計11, 計12, 計13, 計14, 計15, 計16, 計17, 計18, 計19, 計20, 計21, 計22, 計23, 計24, 計25, 計26, 計27, 計28, 計29, 計30, 計31, 実1, 実2, 実3, 実4, 実5, 実6, 実7, 実8, 実9, 実10, 実11, 実12, 実13, 実14, 実15, 実16, 実17, 実18, 実19, 実20, 実21, 実22, 実23, 実24, 実25, 実26, 実27, 実28, 実29, 実30, 実31, 予定計, サービス識別, 基準該当, 緊急時診療有, 緊急時診療無, 単位数単価, 緊急時傷病名1, 緊急時傷病名2, 緊急時傷病名3, 緊急時治療開始月日1, 緊急時治療開始月日2, 緊急時治療開始月日3, リハビリテーション, 処置, 手術, 麻酔, 放射線治療, 往診日数, 医療機関名往診, 通院日数, 医療機関名通院, 摘要, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 特定診療傷病名, 識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5, 回数1, 回数2, 回数3, 回数4, 回数5, 特定診療摘要, 低所得者対策, 認識番号, 特定診療の内容, 特定診療単位数, 回数, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数1, 公費日数2, 公費日数3, 公費日数4, 公費分1, 公費分2, 公費分3, 公費分4, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 特定診療有, 特定診療無, 旧措置入所者特例}
            rowAdd介護記録マスタRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAdd介護記録マスタRow)
            Return rowAdd介護記録マスタRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護記録マスタDataTable = CType(MyBase.Clone,介護記録マスタDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護記録マスタDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.columnサービスコード = MyBase.Columns("サービスコード")
            Me.column時間帯 = MyBase.Columns("時間帯")
            Me.column入院有 = MyBase.Columns("入院有")
            Me.column入院無 = MyBase.Columns("入院無")
            Me.column入院年月日 = MyBase.Columns("入院年月日")
            Me.column退院年月日 = MyBase.Columns("退院年月日")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column主傷病 = MyBase.Columns("主傷病")
            Me.column入所前の状況 = MyBase.Columns("入所前の状況")
            Me.column退所後の状況 = MyBase.Columns("退所後の状況")
            Me.column介護の型 = MyBase.Columns("介護の型")
            Me.column認定要否1 = MyBase.Columns("認定要否1")
            Me.column認定要否2 = MyBase.Columns("認定要否2")
            Me.column申請中 = MyBase.Columns("申請中")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column届出年月日 = MyBase.Columns("届出年月日")
            Me.column区分支給限度基準額 = MyBase.Columns("区分支給限度基準額")
            Me.column指定居宅特定施設入居者生活介護費 = MyBase.Columns("指定居宅特定施設入居者生活介護費")
            Me.column介護予防特定施設入居者生活介護費 = MyBase.Columns("介護予防特定施設入居者生活介護費")
            Me.column限度額適用期間開始 = MyBase.Columns("限度額適用期間開始")
            Me.column限度額適用期間終了 = MyBase.Columns("限度額適用期間終了")
            Me.column限度額管理期間開始 = MyBase.Columns("限度額管理期間開始")
            Me.column限度額管理期間終了 = MyBase.Columns("限度額管理期間終了")
            Me.column計1 = MyBase.Columns("計1")
            Me.column計2 = MyBase.Columns("計2")
            Me.column計3 = MyBase.Columns("計3")
            Me.column計4 = MyBase.Columns("計4")
            Me.column計5 = MyBase.Columns("計5")
            Me.column計6 = MyBase.Columns("計6")
            Me.column計7 = MyBase.Columns("計7")
            Me.column計8 = MyBase.Columns("計8")
            Me.column計9 = MyBase.Columns("計9")
            Me.column計10 = MyBase.Columns("計10")
            Me.column計11 = MyBase.Columns("計11")
            Me.column計12 = MyBase.Columns("計12")
            Me.column計13 = MyBase.Columns("計13")
            Me.column計14 = MyBase.Columns("計14")
            Me.column計15 = MyBase.Columns("計15")
            Me.column計16 = MyBase.Columns("計16")
            Me.column計17 = MyBase.Columns("計17")
            Me.column計18 = MyBase.Columns("計18")
            Me.column計19 = MyBase.Columns("計19")
            Me.column計20 = MyBase.Columns("計20")
            Me.column計21 = MyBase.Columns("計21")
            Me.column計22 = MyBase.Columns("計22")
            Me.column計23 = MyBase.Columns("計23")
            Me.column計24 = MyBase.Columns("計24")
            Me.column計25 = MyBase.Columns("計25")
            Me.column計26 = MyBase.Columns("計26")
            Me.column計27 = MyBase.Columns("計27")
            Me.column計28 = MyBase.Columns("計28")
            Me.column計29 = MyBase.Columns("計29")
            Me.column計30 = MyBase.Columns("計30")
            Me.column計31 = MyBase.Columns("計31")
            Me.column実1 = MyBase.Columns("実1")
            Me.column実2 = MyBase.Columns("実2")
            Me.column実3 = MyBase.Columns("実3")
            Me.column実4 = MyBase.Columns("実4")
            Me.column実5 = MyBase.Columns("実5")
            Me.column実6 = MyBase.Columns("実6")
            Me.column実7 = MyBase.Columns("実7")
            Me.column実8 = MyBase.Columns("実8")
            Me.column実9 = MyBase.Columns("実9")
            Me.column実10 = MyBase.Columns("実10")
            Me.column実11 = MyBase.Columns("実11")
            Me.column実12 = MyBase.Columns("実12")
            Me.column実13 = MyBase.Columns("実13")
            Me.column実14 = MyBase.Columns("実14")
            Me.column実15 = MyBase.Columns("実15")
            Me.column実16 = MyBase.Columns("実16")
            Me.column実17 = MyBase.Columns("実17")
            Me.column実18 = MyBase.Columns("実18")
            Me.column実19 = MyBase.Columns("実19")
            Me.column実20 = MyBase.Columns("実20")
            Me.column実21 = MyBase.Columns("実21")
            Me.column実22 = MyBase.Columns("実22")
            Me.column実23 = MyBase.Columns("実23")
            Me.column実24 = MyBase.Columns("実24")
            Me.column実25 = MyBase.Columns("実25")
            Me.column実26 = MyBase.Columns("実26")
            Me.column実27 = MyBase.Columns("実27")
            Me.column実28 = MyBase.Columns("実28")
            Me.column実29 = MyBase.Columns("実29")
            Me.column実30 = MyBase.Columns("実30")
            Me.column実31 = MyBase.Columns("実31")
            Me.column予定計 = MyBase.Columns("予定計")
            Me.columnサービス識別 = MyBase.Columns("サービス識別")
            Me.column基準該当 = MyBase.Columns("基準該当")
            Me.column緊急時診療有 = MyBase.Columns("緊急時診療有")
            Me.column緊急時診療無 = MyBase.Columns("緊急時診療無")
            Me.column単位数単価 = MyBase.Columns("単位数単価")
            Me.column緊急時傷病名1 = MyBase.Columns("緊急時傷病名1")
            Me.column緊急時傷病名2 = MyBase.Columns("緊急時傷病名2")
            Me.column緊急時傷病名3 = MyBase.Columns("緊急時傷病名3")
            Me.column緊急時治療開始月日1 = MyBase.Columns("緊急時治療開始月日1")
            Me.column緊急時治療開始月日2 = MyBase.Columns("緊急時治療開始月日2")
            Me.column緊急時治療開始月日3 = MyBase.Columns("緊急時治療開始月日3")
            Me.columnリハビリテーション = MyBase.Columns("リハビリテーション")
            Me.column処置 = MyBase.Columns("処置")
            Me.column手術 = MyBase.Columns("手術")
            Me.column麻酔 = MyBase.Columns("麻酔")
            Me.column放射線治療 = MyBase.Columns("放射線治療")
            Me.column往診日数 = MyBase.Columns("往診日数")
            Me.column医療機関名往診 = MyBase.Columns("医療機関名往診")
            Me.column通院日数 = MyBase.Columns("通院日数")
            Me.column医療機関名通院 = MyBase.Columns("医療機関名通院")
            Me.column摘要 = MyBase.Columns("摘要")
            Me.column摘要1 = MyBase.Columns("摘要1")
            Me.column摘要2 = MyBase.Columns("摘要2")
            Me.column摘要3 = MyBase.Columns("摘要3")
            Me.column摘要4 = MyBase.Columns("摘要4")
            Me.column摘要5 = MyBase.Columns("摘要5")
            Me.column特定診療傷病名 = MyBase.Columns("特定診療傷病名")
            Me.column識別番号1 = MyBase.Columns("識別番号1")
            Me.column識別番号2 = MyBase.Columns("識別番号2")
            Me.column識別番号3 = MyBase.Columns("識別番号3")
            Me.column識別番号4 = MyBase.Columns("識別番号4")
            Me.column識別番号5 = MyBase.Columns("識別番号5")
            Me.column回数1 = MyBase.Columns("回数1")
            Me.column回数2 = MyBase.Columns("回数2")
            Me.column回数3 = MyBase.Columns("回数3")
            Me.column回数4 = MyBase.Columns("回数4")
            Me.column回数5 = MyBase.Columns("回数5")
            Me.column特定診療摘要 = MyBase.Columns("特定診療摘要")
            Me.column低所得者対策 = MyBase.Columns("低所得者対策")
            Me.column認識番号 = MyBase.Columns("認識番号")
            Me.column特定診療の内容 = MyBase.Columns("特定診療の内容")
            Me.column特定診療単位数 = MyBase.Columns("特定診療単位数")
            Me.column回数 = MyBase.Columns("回数")
            Me.columnサービス内容1 = MyBase.Columns("サービス内容1")
            Me.columnサービス内容2 = MyBase.Columns("サービス内容2")
            Me.columnサービス内容3 = MyBase.Columns("サービス内容3")
            Me.columnサービス内容4 = MyBase.Columns("サービス内容4")
            Me.columnサービスコード1 = MyBase.Columns("サービスコード1")
            Me.columnサービスコード2 = MyBase.Columns("サービスコード2")
            Me.columnサービスコード3 = MyBase.Columns("サービスコード3")
            Me.columnサービスコード4 = MyBase.Columns("サービスコード4")
            Me.column費用単価1 = MyBase.Columns("費用単価1")
            Me.column費用単価2 = MyBase.Columns("費用単価2")
            Me.column費用単価3 = MyBase.Columns("費用単価3")
            Me.column費用単価4 = MyBase.Columns("費用単価4")
            Me.column負担限度額1 = MyBase.Columns("負担限度額1")
            Me.column負担限度額2 = MyBase.Columns("負担限度額2")
            Me.column負担限度額3 = MyBase.Columns("負担限度額3")
            Me.column負担限度額4 = MyBase.Columns("負担限度額4")
            Me.column日数1 = MyBase.Columns("日数1")
            Me.column日数2 = MyBase.Columns("日数2")
            Me.column日数3 = MyBase.Columns("日数3")
            Me.column日数4 = MyBase.Columns("日数4")
            Me.column費用額1 = MyBase.Columns("費用額1")
            Me.column費用額2 = MyBase.Columns("費用額2")
            Me.column費用額3 = MyBase.Columns("費用額3")
            Me.column費用額4 = MyBase.Columns("費用額4")
            Me.column保険分1 = MyBase.Columns("保険分1")
            Me.column保険分2 = MyBase.Columns("保険分2")
            Me.column保険分3 = MyBase.Columns("保険分3")
            Me.column保険分4 = MyBase.Columns("保険分4")
            Me.column公費日数1 = MyBase.Columns("公費日数1")
            Me.column公費日数2 = MyBase.Columns("公費日数2")
            Me.column公費日数3 = MyBase.Columns("公費日数3")
            Me.column公費日数4 = MyBase.Columns("公費日数4")
            Me.column公費分1 = MyBase.Columns("公費分1")
            Me.column公費分2 = MyBase.Columns("公費分2")
            Me.column公費分3 = MyBase.Columns("公費分3")
            Me.column公費分4 = MyBase.Columns("公費分4")
            Me.column利用者負担額1 = MyBase.Columns("利用者負担額1")
            Me.column利用者負担額2 = MyBase.Columns("利用者負担額2")
            Me.column利用者負担額3 = MyBase.Columns("利用者負担額3")
            Me.column利用者負担額4 = MyBase.Columns("利用者負担額4")
            Me.column費用額合計 = MyBase.Columns("費用額合計")
            Me.column公費分合計 = MyBase.Columns("公費分合計")
            Me.column利用者負担額合計 = MyBase.Columns("利用者負担額合計")
            Me.column保険分請求額 = MyBase.Columns("保険分請求額")
            Me.column公費分請求額 = MyBase.Columns("公費分請求額")
            Me.column公費分本人負担月額 = MyBase.Columns("公費分本人負担月額")
            Me.column特定診療有 = MyBase.Columns("特定診療有")
            Me.column特定診療無 = MyBase.Columns("特定診療無")
            Me.column旧措置入所者特例 = MyBase.Columns("旧措置入所者特例")
        End Sub
        
    End Class
    
End Class
