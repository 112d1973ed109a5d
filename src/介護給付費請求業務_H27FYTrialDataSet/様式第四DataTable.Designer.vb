Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第四DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第四Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第四Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費1受給者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費2受給者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 公費3受給者番号 As Integer,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal フリガナ As String,  _
                    ByVal 氏名 As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 性別 As String,  _
                    ByVal 要介護状態区分 As String,  _
                    ByVal 認定有効期間開始 As String,  _
                    ByVal 認定有効期間終了 As String,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険者番号 As Integer,  _
                    ByVal 請求事業者事業所番号 As String,  _
                    ByVal 請求事業者事業所名称 As String,  _
                    ByVal 請求事業者郵便番号 As String,  _
                    ByVal 請求事業者所在地 As String,  _
                    ByVal 請求事業者連絡先 As String,  _
                    ByVal 居宅サービス計画 As String,  _
                    ByVal 居宅サービス計画事業所番号 As String,  _
                    ByVal 居宅サービス計画事業所名称 As String,  _
                    ByVal 入所年月日 As String,  _
                    ByVal 退所年月日 As String,  _
                    ByVal 短期入所実日数 As String,  _
                    ByVal サービス単位数合計 As Integer,  _
                    ByVal 公費対象単位数合計 As Integer,  _
                    ByVal 緊急時傷病名1 As String,  _
                    ByVal 緊急時傷病名2 As String,  _
                    ByVal 緊急時傷病名3 As String,  _
                    ByVal 緊急治療開始年月日1 As String,  _
                    ByVal 緊急治療開始年月日2 As String,  _
                    ByVal 緊急治療開始年月日3 As String,  _
                    ByVal 緊急時治療管理単位数計 As Integer,  _
                    ByVal 緊急時治療管理単位数 As Integer,  _
                    ByVal 緊急時治療管理日 As Integer,  _
                    ByVal リハビリテーション As Integer,  _
                    ByVal 処置 As Integer,  _
                    ByVal 手術 As Integer,  _
                    ByVal 麻酔 As Integer,  _
                    ByVal 放射線治療 As Integer,  _
                    ByVal 合計 As Integer,  _
                    ByVal 往診日数 As Integer,  _
                    ByVal 往診医療機関名 As String,  _
                    ByVal 通院日数 As Integer,  _
                    ByVal 通院医療機関名 As String,  _
                    ByVal 摘要 As String,  _
                    ByVal 計画単位数 As Integer,  _
                    ByVal 限度額管理対象単位数 As Integer,  _
                    ByVal 限度額管理対象外単位数 As Integer,  _
                    ByVal 給付単位数保険分 As Integer,  _
                    ByVal 給付単位数公費分 As Integer,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費1給付率 As Single,  _
                    ByVal 公費2給付率 As Integer,  _
                    ByVal 公費3給付率 As Integer,  _
                    ByVal 請求額 As Integer,  _
                    ByVal 単位数単価 As Single,  _
                    ByVal 保険請求額保険分 As Integer,  _
                    ByVal 保険請求額公費分 As Integer,  _
                    ByVal 利用者負担額保険分 As Integer,  _
                    ByVal 利用者負担額公費分 As Integer,  _
                    ByVal 保険分特定治療給付単位数 As Integer,  _
                    ByVal 保険分特定治療給付率 As Integer,  _
                    ByVal 保険分特定治療請求額 As Integer,  _
                    ByVal 保険分特定治療利用者負担額 As Integer,  _
                    ByVal 公費分特定治療給付単位数 As Integer,  _
                    ByVal 公費分特定治療給付率 As Integer,  _
                    ByVal 公費分特定治療請求額 As Integer,  _
                    ByVal 公費分特定治療利用者負担額 As Integer,  _
                    ByVal サービス内容1 As String,  _
                    ByVal サービス内容2 As String,  _
                    ByVal サービス内容3 As String,  _
                    ByVal サービス内容4 As String,  _
                    ByVal サービスコード1 As String,  _
                    ByVal サービスコード2 As String,  _
                    ByVal サービスコード3 As String,  _
                    ByVal サービスコード4 As String,  _
                    ByVal 費用単価1 As Decimal,  _
                    ByVal 費用単価2 As Decimal,  _
                    ByVal 費用単価3 As Decimal,  _
                    ByVal 費用単価4 As Decimal,  _
                    ByVal 負担限度額1 As Decimal,  _
                    ByVal 負担限度額2 As Decimal,  _
                    ByVal 負担限度額3 As Decimal,  _
                    ByVal 負担限度額4 As Decimal,  _
                    ByVal 日数1 As Integer,  _
                    ByVal 日数2 As Integer,  _
                    ByVal 日数3 As Integer,  _
                    ByVal 日数4 As Integer,  _
                    ByVal 費用額1 As Decimal,  _
                    ByVal 費用額2 As Decimal,  _
                    ByVal 費用額3 As Decimal,  _
                    ByVal 費用額4 As Decimal,  _
                    ByVal 保険分1 As Decimal,  _
                    ByVal 保険分2 As Decimal,  _
                    ByVal 保険分3 As Decimal,  _
                    ByVal 保険分4 As Decimal,  _
                    ByVal 公費日数11 As Integer,  _
                    ByVal 公費日数12 As Integer,  _
                    ByVal 公費日数13 As Integer,  _
                    ByVal 公費日数14 As Integer,  _
                    ByVal 公費日数21 As Integer,  _
                    ByVal 公費日数22 As Integer,  _
                    ByVal 公費日数23 As Integer,  _
                    ByVal 公費日数24 As Integer,  _
                    ByVal 公費日数31 As Integer,  _
                    ByVal 公費日数32 As Integer,  _
                    ByVal 公費日数33 As Integer,  _
                    ByVal 公費日数34 As Integer,  _
                    ByVal 公費分11 As Decimal,  _
                    ByVal 公費分12 As Decimal,  _
                    ByVal 公費分13 As Decimal,  _
                    ByVal 公費分14 As Decimal,  _
                    ByVal 公費分21 As Decimal,  _
                    ByVal 公費分22 As Decimal,  _
                    ByVal 公費分23 As Decimal,  _
                    ByVal 公費分24 As Decimal,  _
                    ByVal 公費分31 As Decimal,  _
                    ByVal 公費分32 As Decimal,  _
                    ByVal 公費分33 As Decimal,  _
                    ByVal 公費分34 As Decimal,  _
                    ByVal 利用者負担額1 As Decimal,  _
                    ByVal 利用者負担額2 As Decimal,  _
                    ByVal 利用者負担額3 As Decimal,  _
                    ByVal 利用者負担額4 As Decimal,  _
                    ByVal 費用額合計 As Decimal,  _
                    ByVal 公費分合計 As Decimal,  _
                    ByVal 利用者負担額合計 As Decimal,  _
                    ByVal 保険分請求額 As Decimal,  _
                    ByVal 公費分請求額 As Decimal,  _
                    ByVal 公費分本人負担月額 As Decimal,  _
                    ByVal 給付 As Integer,  _
                    ByVal 枚中 As Integer,  _
                    ByVal 枚目 As Integer) As 様式第四Row
            Dim row様式第四Row As 様式第四Row = CType(Me.NewRow,  様式第四Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 居宅サービス計画, 居宅サービス計画事業所番号, 居宅サービス計画事業所名称, 入所年月日, 退所年月日, 短期入所実日数, サービス単位数合計, 公費対象単位数合計, 緊急時傷病名1, 緊急時傷病名2, 緊急時傷病名3, 緊急治療開始年月日1, 緊急治療開始年月日2, 緊急治療開始年月日3, 緊急時治療管理単位数計, 緊急時治療管理単位数, 緊急時治療管理日, リハビリテーション, 処置, 手術, 麻酔, 放射線治療, 合計, 往診日数, 往診医療機関名, 通院日数, 通院医療機関名, 摘要, 計画単位数, 限度額管理対象単位数, 限度額管理対象外単位数, 給付単位数保険分, 給付単位数公費分, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 請求額, 単位数単価, 保険請求額保険分, 保険請求額公費分, 利用者負担額保険分, 利用者負担額公費分, 保険分特定治療給付単位数, 保険分特定治療給付率, 保険分特定治療請求額, 保険分特定治療利用者負担額, 公費分特定治療給付単位数, 公費分特定治療給付率, 公費分特定治療請求額, 公費分特定治療利用者負担額, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数11, 公費日数12, 公費日数13, 公費日数14, 公費日数21, 公費日数22, 公費日数23, 公費日数24, 公費日数31, 公費日数32, 公費日数33, 公費日数34, 公費分11, 公費分12, 公費分13, 公費分14, 公費分21, 公費分22, 公費分23, 公費分24, 公費分31, 公費分32, 公費分33, 公費分34, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 給付, 枚中, 枚目}
            row様式第四Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第四Row)
            Return row様式第四Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第四DataTable = CType(MyBase.Clone,  様式第四DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第四DataTable()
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
            Me.column居宅サービス計画 = MyBase.Columns("居宅サービス計画")
            Me.column居宅サービス計画事業所番号 = MyBase.Columns("居宅サービス計画事業所番号")
            Me.column居宅サービス計画事業所名称 = MyBase.Columns("居宅サービス計画事業所名称")
            Me.column入所年月日 = MyBase.Columns("入所年月日")
            Me.column退所年月日 = MyBase.Columns("退所年月日")
            Me.column短期入所実日数 = MyBase.Columns("短期入所実日数")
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
            Me.column計画単位数 = MyBase.Columns("計画単位数")
            Me.column限度額管理対象単位数 = MyBase.Columns("限度額管理対象単位数")
            Me.column限度額管理対象外単位数 = MyBase.Columns("限度額管理対象外単位数")
            Me.column給付単位数保険分 = MyBase.Columns("給付単位数保険分")
            Me.column給付単位数公費分 = MyBase.Columns("給付単位数公費分")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column請求額 = MyBase.Columns("請求額")
            Me.column単位数単価 = MyBase.Columns("単位数単価")
            Me.column保険請求額保険分 = MyBase.Columns("保険請求額保険分")
            Me.column保険請求額公費分 = MyBase.Columns("保険請求額公費分")
            Me.column利用者負担額保険分 = MyBase.Columns("利用者負担額保険分")
            Me.column利用者負担額公費分 = MyBase.Columns("利用者負担額公費分")
            Me.column保険分特定治療給付単位数 = MyBase.Columns("保険分特定治療給付単位数")
            Me.column保険分特定治療給付率 = MyBase.Columns("保険分特定治療給付率")
            Me.column保険分特定治療請求額 = MyBase.Columns("保険分特定治療請求額")
            Me.column保険分特定治療利用者負担額 = MyBase.Columns("保険分特定治療利用者負担額")
            Me.column公費分特定治療給付単位数 = MyBase.Columns("公費分特定治療給付単位数")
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
            Me.column公費分11 = MyBase.Columns("公費分11")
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
