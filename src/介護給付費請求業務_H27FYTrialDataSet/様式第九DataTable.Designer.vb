Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第九DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第九Row)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column要介護状態区分 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column請求事業者郵便番号 As Global.System.Data.DataColumn
        
        Private column請求事業者所在地 As Global.System.Data.DataColumn
        
        Private column請求事業者連絡先 As Global.System.Data.DataColumn
        
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column入所実日数 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column主傷病 As Global.System.Data.DataColumn
        
        Private column入所前の状況 As Global.System.Data.DataColumn
        
        Private column退所後の状況 As Global.System.Data.DataColumn
        
        Private columnサービス単位数合計 As Global.System.Data.DataColumn
        
        Private column公費対象単位数合計 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名1 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名2 As Global.System.Data.DataColumn
        
        Private column緊急時傷病名3 As Global.System.Data.DataColumn
        
        Private column緊急治療開始年月日1 As Global.System.Data.DataColumn
        
        Private column緊急治療開始年月日2 As Global.System.Data.DataColumn
        
        Private column緊急治療開始年月日3 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理単位数計 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理単位数 As Global.System.Data.DataColumn
        
        Private column緊急時治療管理日 As Global.System.Data.DataColumn
        
        Private columnリハビリテーション As Global.System.Data.DataColumn
        
        Private column処置 As Global.System.Data.DataColumn
        
        Private column手術 As Global.System.Data.DataColumn
        
        Private column麻酔 As Global.System.Data.DataColumn
        
        Private column放射線治療 As Global.System.Data.DataColumn
        
        Private column合計 As Global.System.Data.DataColumn
        
        Private column往診日数 As Global.System.Data.DataColumn
        
        Private column往診医療機関名 As Global.System.Data.DataColumn
        
        Private column通院日数 As Global.System.Data.DataColumn
        
        Private column通院医療機関名 As Global.System.Data.DataColumn
        
        Private column摘要 As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        Private column単位数合計保険分 As Global.System.Data.DataColumn
        
        Private column単位数単価保険分 As Global.System.Data.DataColumn
        
        Private column請求額保険分 As Global.System.Data.DataColumn
        
        Private column利用者負担額保険分 As Global.System.Data.DataColumn
        
        Private column単位数合計公費分 As Global.System.Data.DataColumn
        
        Private column単位数単価公費分 As Global.System.Data.DataColumn
        
        Private column請求額公費分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費分 As Global.System.Data.DataColumn
        
        Private column保険分特定治療単位数合計 As Global.System.Data.DataColumn
        
        Private column保険分特定治療給付率 As Global.System.Data.DataColumn
        
        Private column保険分特定治療請求額 As Global.System.Data.DataColumn
        
        Private column保険分特定治療利用者負担額 As Global.System.Data.DataColumn
        
        Private column公費分特定治療単位数合計 As Global.System.Data.DataColumn
        
        Private column公費分特定治療給付率 As Global.System.Data.DataColumn
        
        Private column公費分特定治療請求額 As Global.System.Data.DataColumn
        
        Private column公費分特定治療利用者負担額 As Global.System.Data.DataColumn
        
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
        
        Private column公費分111 As Global.System.Data.DataColumn
        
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
        
        Private column利用者負担額1 As Global.System.Data.DataColumn
        
        Private column利用者負担額2 As Global.System.Data.DataColumn
        
        Private column利用者負担額3 As Global.System.Data.DataColumn
        
        Private column利用者負担額4 As Global.System.Data.DataColumn
        
        Private column費用額合計 As Global.System.Data.DataColumn
        
        Private column公費分合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        Private column保険分請求額 As Global.System.Data.DataColumn
        
        Private column公費分請求額 As Global.System.Data.DataColumn
        
        Private column公費分本人負担月額 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第九Row(ByVal 整理番号 As Integer, ByVal 公費1負担者番号 As Integer, ByVal 公費1受給者番号 As Integer, ByVal 公費2負担者番号 As Integer, ByVal 公費2受給者番号 As Integer, ByVal 公費3負担者番号 As Integer, ByVal 公費3受給者番号 As Integer, ByVal 被保険者番号 As String, ByVal フリガナ As String, ByVal 氏名 As String, ByVal 生年月日 As String, ByVal 性別 As String, ByVal 要介護状態区分 As String, ByVal 認定有効期間開始 As String, ByVal 認定有効期間終了 As String, ByVal 実施年月 As String, ByVal 保険者番号 As Integer, ByVal 請求事業者事業所番号 As String, ByVal 請求事業者事業所名称 As String, ByVal 請求事業者郵便番号 As String, ByVal 請求事業者所在地 As String, ByVal 請求事業者連絡先 As String, ByVal 入所年月日 As String, ByVal 退所年月日 As String, ByVal 入所実日数 As Integer, ByVal 外泊日数 As Integer, ByVal 主傷病 As String, ByVal 入所前の状況 As Integer, ByVal 退所後の状況 As Integer, ByVal サービス単位数合計 As Integer, ByVal 公費対象単位数合計 As Integer, ByVal 緊急時傷病名1 As String, ByVal 緊急時傷病名2 As String, ByVal 緊急時傷病名3 As String, ByVal 緊急治療開始年月日1 As String, ByVal 緊急治療開始年月日2 As String, ByVal 緊急治療開始年月日3 As String, ByVal 緊急時治療管理単位数計 As Integer, ByVal 緊急時治療管理単位数 As Integer, ByVal 緊急時治療管理日 As Integer, ByVal リハビリテーション As Integer, ByVal 処置 As Integer, ByVal 手術 As Integer, ByVal 麻酔 As Integer, ByVal 放射線治療 As Integer, ByVal 合計 As Integer, ByVal 往診日数 As Integer, ByVal 往診医療機関名 As String, ByVal 通院日数 As Integer, ByVal 通院医療機関名 As String, ByVal 摘要 As String, ByVal 保険給付率 As Single, ByVal 公費1給付率 As Single, ByVal 公費2給付率 As Single, ByVal 公費3給付率 As Single, ByVal 単位数合計保険分 As Single, ByVal 単位数単価保険分 As Single, ByVal 請求額保険分 As Integer, ByVal 利用者負担額保険分 As Integer, ByVal 単位数合計公費分 As Single, ByVal 単位数単価公費分 As Single, ByVal 請求額公費分 As Integer, ByVal 利用者負担額公費分 As Integer, ByVal 保険分特定治療単位数合計 As Integer, ByVal 保険分特定治療給付率 As Integer, ByVal 保険分特定治療請求額 As Integer, ByVal 保険分特定治療利用者負担額 As Integer, ByVal 公費分特定治療単位数合計 As Integer, ByVal 公費分特定治療給付率 As Integer, ByVal 公費分特定治療請求額 As Integer, ByVal 公費分特定治療利用者負担額 As Integer, ByVal サービス内容1 As String, ByVal サービス内容2 As String, ByVal サービス内容3 As String, ByVal サービス内容4 As String, ByVal サービスコード1 As String, ByVal サービスコード2 As String, ByVal サービスコード3 As String, ByVal サービスコード4 As String, ByVal 費用単価1 As Decimal, ByVal 費用単価2 As Decimal, ByVal 費用単価3 As Decimal, ByVal 費用単価4 As Decimal, ByVal 負担限度額1 As Decimal, ByVal 負担限度額2 As Decimal, ByVal 負担限度額3 As Decimal, ByVal 負担限度額4 As Decimal, ByVal 日数1 As Integer, ByVal 日数2 As Integer, ByVal 日数3 As Integer, ByVal 日数4 As Integer, ByVal 費用額1 As Decimal, ByVal 費用額2 As Decimal, ByVal 費用額3 As Decimal, ByVal 費用額4 As Decimal, ByVal 保険分1 As Decimal, ByVal 保険分2 As Decimal, ByVal 保険分3 As Decimal, ByVal 保険分4 As Decimal, ByVal 公費日数11 As Integer, ByVal 公費日数12 As Integer, ByVal 公費日数13 As Integer, ByVal 公費日数14 As Integer, ByVal 公費日数21 As Integer, ByVal 公費日数22 As Integer, ByVal 公費日数23 As Integer, ByVal 公費日数24 As Integer, ByVal 公費日数31 As Integer, ByVal 公費日数32 As Integer, ByVal 公費日数33 As Integer, ByVal 公費日数34 As Integer, ByVal 公費分111 As Decimal, ByVal 公費分12 As Decimal, ByVal 公費分13 As Decimal, ByVal 公費分14 As Decimal, ByVal 公費分21 As Decimal, ByVal 公費分22 As Decimal, ByVal 公費分23 As Decimal, ByVal 公費分24 As Decimal, ByVal 公費分31 As Decimal, ByVal 公費分32 As Decimal, ByVal 公費分33 As Decimal, ByVal 公費分34 As Decimal, ByVal 利用者負担額1 As Decimal, ByVal 利用者負担額2 As Decimal, ByVal 利用者負担額3 As Decimal, ByVal 利用者負担額4 As Decimal, ByVal 費用額合計 As Decimal, ByVal 公費分合計 As Decimal, ByVal 利用者負担額合計 As Decimal, ByVal 保険分請求額 As Decimal, ByVal 公費分請求額 As Decimal, ByVal 公費分本人負担月額 As Decimal, ByVal 給付 As Integer, ByVal 枚中 As Integer, ByVal 枚目 As Integer) As 様式第九Row
            Dim row様式第九Row As 様式第九Row = CType(Me.NewRow,様式第九Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 入所年月日, 退所年月日, 入所実日数, 外泊日数, 主傷病, 入所前の状況, 退所後の状況, サービス単位数合計, 公費対象単位数合計, 緊急時傷病名1, 緊急時傷病名2, 緊急時傷病名3, 緊急治療開始年月日1, 緊急治療開始年月日2, 緊急治療開始年月日3, 緊急時治療管理単位数計, 緊急時治療管理単位数, 緊急時治療管理日, リハビリテーション, 処置, 手術, 麻酔, 放射線治療, 合計, 往診日数, 往診医療機関名, 通院日数, 通院医療機関名, 摘要, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 単位数合計保険分, 単位数単価保険分, 請求額保険分, 利用者負担額保険分, 単位数合計公費分, 単位数単価公費分, 請求額公費分, 利用者負担額公費分, 保険分特定治療単位数合計, 保険分特定治療給付率, 保険分特定治療請求額, 保険分特定治療利用者負担額, 公費分特定治療単位数合計, 公費分特定治療給付率, 公費分特定治療請求額, 公費分特定治療利用者負担額, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数11, 公費日数12, 公費日数13, 公費日数14, 公費日数21, 公費日数22, 公費日数23, 公費日数24, 公費日数31, 公費日数32, 公費日数33, 公費日数34, 公費分111, 公費分12, 公費分13, 公費分14, 公費分21, 公費分22, 公費分23, 公費分24, 公費分31, 公費分32, 公費分33, 公費分34, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 給付, 枚中, 枚目}
            row様式第九Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第九Row)
            Return row様式第九Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第九DataTable = CType(MyBase.Clone,様式第九DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第九DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別 = MyBase.Columns("性別")
            Me.column要介護状態区分 = MyBase.Columns("要介護状態区分")
            Me.column認定有効期間開始 = MyBase.Columns("認定有効期間開始")
            Me.column認定有効期間終了 = MyBase.Columns("認定有効期間終了")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column請求事業者事業所番号 = MyBase.Columns("請求事業者事業所番号")
            Me.column請求事業者事業所名称 = MyBase.Columns("請求事業者事業所名称")
            Me.column請求事業者郵便番号 = MyBase.Columns("請求事業者郵便番号")
            Me.column請求事業者所在地 = MyBase.Columns("請求事業者所在地")
            Me.column請求事業者連絡先 = MyBase.Columns("請求事業者連絡先")
            Me.column入所年月日 = MyBase.Columns("入所年月日")
            Me.column退所年月日 = MyBase.Columns("退所年月日")
            Me.column入所実日数 = MyBase.Columns("入所実日数")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column主傷病 = MyBase.Columns("主傷病")
            Me.column入所前の状況 = MyBase.Columns("入所前の状況")
            Me.column退所後の状況 = MyBase.Columns("退所後の状況")
            Me.columnサービス単位数合計 = MyBase.Columns("サービス単位数合計")
            Me.column公費対象単位数合計 = MyBase.Columns("公費対象単位数合計")
            Me.column緊急時傷病名1 = MyBase.Columns("緊急時傷病名1")
            Me.column緊急時傷病名2 = MyBase.Columns("緊急時傷病名2")
            Me.column緊急時傷病名3 = MyBase.Columns("緊急時傷病名3")
            Me.column緊急治療開始年月日1 = MyBase.Columns("緊急治療開始年月日1")
            Me.column緊急治療開始年月日2 = MyBase.Columns("緊急治療開始年月日2")
            Me.column緊急治療開始年月日3 = MyBase.Columns("緊急治療開始年月日3")
            Me.column緊急時治療管理単位数計 = MyBase.Columns("緊急時治療管理単位数計")
            Me.column緊急時治療管理単位数 = MyBase.Columns("緊急時治療管理単位数")
            Me.column緊急時治療管理日 = MyBase.Columns("緊急時治療管理日")
            Me.columnリハビリテーション = MyBase.Columns("リハビリテーション")
            Me.column処置 = MyBase.Columns("処置")
            Me.column手術 = MyBase.Columns("手術")
            Me.column麻酔 = MyBase.Columns("麻酔")
            Me.column放射線治療 = MyBase.Columns("放射線治療")
            Me.column合計 = MyBase.Columns("合計")
            Me.column往診日数 = MyBase.Columns("往診日数")
            Me.column往診医療機関名 = MyBase.Columns("往診医療機関名")
            Me.column通院日数 = MyBase.Columns("通院日数")
            Me.column通院医療機関名 = MyBase.Columns("通院医療機関名")
            Me.column摘要 = MyBase.Columns("摘要")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column単位数合計保険分 = MyBase.Columns("単位数合計保険分")
            Me.column単位数単価保険分 = MyBase.Columns("単位数単価保険分")
            Me.column請求額保険分 = MyBase.Columns("請求額保険分")
            Me.column利用者負担額保険分 = MyBase.Columns("利用者負担額保険分")
            Me.column単位数合計公費分 = MyBase.Columns("単位数合計公費分")
            Me.column単位数単価公費分 = MyBase.Columns("単位数単価公費分")
            Me.column請求額公費分 = MyBase.Columns("請求額公費分")
            Me.column利用者負担額公費分 = MyBase.Columns("利用者負担額公費分")
            Me.column保険分特定治療単位数合計 = MyBase.Columns("保険分特定治療単位数合計")
            Me.column保険分特定治療給付率 = MyBase.Columns("保険分特定治療給付率")
            Me.column保険分特定治療請求額 = MyBase.Columns("保険分特定治療請求額")
            Me.column保険分特定治療利用者負担額 = MyBase.Columns("保険分特定治療利用者負担額")
            Me.column公費分特定治療単位数合計 = MyBase.Columns("公費分特定治療単位数合計")
            Me.column公費分特定治療給付率 = MyBase.Columns("公費分特定治療給付率")
            Me.column公費分特定治療請求額 = MyBase.Columns("公費分特定治療請求額")
            Me.column公費分特定治療利用者負担額 = MyBase.Columns("公費分特定治療利用者負担額")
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
            Me.column公費日数11 = MyBase.Columns("公費日数11")
            Me.column公費日数12 = MyBase.Columns("公費日数12")
            Me.column公費日数13 = MyBase.Columns("公費日数13")
            Me.column公費日数14 = MyBase.Columns("公費日数14")
            Me.column公費日数21 = MyBase.Columns("公費日数21")
            Me.column公費日数22 = MyBase.Columns("公費日数22")
            Me.column公費日数23 = MyBase.Columns("公費日数23")
            Me.column公費日数24 = MyBase.Columns("公費日数24")
            Me.column公費日数31 = MyBase.Columns("公費日数31")
            Me.column公費日数32 = MyBase.Columns("公費日数32")
            Me.column公費日数33 = MyBase.Columns("公費日数33")
            Me.column公費日数34 = MyBase.Columns("公費日数34")
            Me.column公費分111 = MyBase.Columns("公費分111")
            Me.column公費分12 = MyBase.Columns("公費分12")
            Me.column公費分13 = MyBase.Columns("公費分13")
            Me.column公費分14 = MyBase.Columns("公費分14")
            Me.column公費分21 = MyBase.Columns("公費分21")
            Me.column公費分22 = MyBase.Columns("公費分22")
            Me.column公費分23 = MyBase.Columns("公費分23")
            Me.column公費分24 = MyBase.Columns("公費分24")
            Me.column公費分31 = MyBase.Columns("公費分31")
            Me.column公費分32 = MyBase.Columns("公費分32")
            Me.column公費分33 = MyBase.Columns("公費分33")
            Me.column公費分34 = MyBase.Columns("公費分34")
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
            Me.column給付 = MyBase.Columns("給付")
            Me.column枚中 = MyBase.Columns("枚中")
            Me.column枚目 = MyBase.Columns("枚目")
        End Sub
        
    End Class
    
End Class
