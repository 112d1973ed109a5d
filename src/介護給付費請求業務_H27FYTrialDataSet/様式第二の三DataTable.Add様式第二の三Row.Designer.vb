Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二の三DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第二の三Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第二の三Row( _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費1受給者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費2受給者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 公費3受給者番号 As Integer,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 整理番号 As Integer,  _
                    ByVal フリガナ As String,  _
                    ByVal 氏名 As String,  _
                    ByVal 生年月日元号 As String,  _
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
                    ByVal 下位語予防サービス計画 As String,  _
                    ByVal 介護予防サービス計画事業所番号 As String,  _
                    ByVal 介護予防サービス計画事業所名称 As String,  _
                    ByVal 受給開始日 As String,  _
                    ByVal 受給中止日 As String,  _
                    ByVal 住所地特例対象者 As Boolean,  _
                    ByVal サービス種類1 As Integer,  _
                    ByVal サービス種類2 As Integer,  _
                    ByVal サービス種類3 As Integer,  _
                    ByVal サービス種類4 As Integer,  _
                    ByVal 名称1 As String,  _
                    ByVal 名称2 As String,  _
                    ByVal 名称3 As String,  _
                    ByVal 名称4 As String,  _
                    ByVal サービス実日数1 As Integer,  _
                    ByVal サービス実日数2 As Integer,  _
                    ByVal サービス実日数3 As Integer,  _
                    ByVal サービス実日数4 As Integer,  _
                    ByVal 計画単位数1 As Integer,  _
                    ByVal 計画単位数2 As Integer,  _
                    ByVal 計画単位数3 As Integer,  _
                    ByVal 計画単位数4 As Integer,  _
                    ByVal 限度額管理対象単位数1 As Integer,  _
                    ByVal 限度額管理対象単位数2 As Integer,  _
                    ByVal 限度額管理対象単位数3 As Integer,  _
                    ByVal 限度額管理対象単位数4 As Integer,  _
                    ByVal 限度額管理対象外単位数1 As Integer,  _
                    ByVal 限度額管理対象外単位数2 As Integer,  _
                    ByVal 限度額管理対象外単位数3 As Integer,  _
                    ByVal 限度額管理対象外単位数4 As Integer,  _
                    ByVal 給付単位数1 As Integer,  _
                    ByVal 給付単位数2 As Integer,  _
                    ByVal 給付単位数3 As Integer,  _
                    ByVal 給付単位数4 As Integer,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費1給付率 As Single,  _
                    ByVal 公費2給付率 As Single,  _
                    ByVal 公費3給付率 As Single,  _
                    ByVal 公費1日数の割合 As Single,  _
                    ByVal 公費2日数の割合 As Single,  _
                    ByVal 公費3日数の割合 As Single,  _
                    ByVal 公費分単位数11 As Integer,  _
                    ByVal 公費分単位数12 As Integer,  _
                    ByVal 公費分単位数13 As Integer,  _
                    ByVal 公費分単位数14 As Integer,  _
                    ByVal 公費分単位数21 As Integer,  _
                    ByVal 公費分単位数22 As Integer,  _
                    ByVal 公費分単位数23 As Integer,  _
                    ByVal 公費分単位数24 As Integer,  _
                    ByVal 公費分単位数31 As Integer,  _
                    ByVal 公費分単位数32 As Integer,  _
                    ByVal 公費分単位数33 As Integer,  _
                    ByVal 公費分単位数34 As Integer,  _
                    ByVal 単位数単価1 As Single,  _
                    ByVal 単位数単価2 As Single,  _
                    ByVal 単位数単価3 As Single,  _
                    ByVal 単位数単価4 As Single,  _
                    ByVal 事業費請求額1 As Integer,  _
                    ByVal 事業費請求額2 As Integer,  _
                    ByVal 事業費請求額3 As Integer,  _
                    ByVal 事業費請求額4 As Integer,  _
                    ByVal 利用者負担額1 As Integer,  _
                    ByVal 利用者負担額2 As Integer,  _
                    ByVal 利用者負担額3 As Integer,  _
                    ByVal 利用者負担額4 As Integer,  _
                    ByVal 公費請求額11 As Integer,  _
                    ByVal 公費請求額12 As Integer,  _
                    ByVal 公費請求額13 As Integer,  _
                    ByVal 公費請求額14 As Integer,  _
                    ByVal 公費請求額21 As Integer,  _
                    ByVal 公費請求額22 As Integer,  _
                    ByVal 公費請求額23 As Integer,  _
                    ByVal 公費請求額24 As Integer,  _
                    ByVal 公費請求額31 As Integer,  _
                    ByVal 公費請求額32 As Integer,  _
                    ByVal 公費請求額33 As Integer,  _
                    ByVal 公費請求額34 As Integer,  _
                    ByVal 公費分本人負担11 As Integer,  _
                    ByVal 公費分本人負担12 As Integer,  _
                    ByVal 公費分本人負担13 As Integer,  _
                    ByVal 公費分本人負担14 As Integer,  _
                    ByVal 公費分本人負担21 As Integer,  _
                    ByVal 公費分本人負担22 As Integer,  _
                    ByVal 公費分本人負担23 As Integer,  _
                    ByVal 公費分本人負担24 As Integer,  _
                    ByVal 公費分本人負担31 As Integer,  _
                    ByVal 公費分本人負担32 As Integer,  _
                    ByVal 公費分本人負担33 As Integer,  _
                    ByVal 公費分本人負担34 As Integer,  _
                    ByVal 事業費請求額合計 As Integer,  _
                    ByVal 利用者負担額合計 As Integer,  _
                    ByVal 公費請求額合計 As Integer,  _
                    ByVal 公費分本人負担合計 As Integer,  _
                    ByVal 枚中 As Integer,  _
                    ByVal 枚目 As Integer) As 様式第二の三Row
            Dim rowH27様式第二の三Row As 様式第二の三Row = CType(Me.NewRow,  _
                    様式第二の三Row)
            Dim columnValuesArray() As Object = New Object() {公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, 整理番号, フリガナ, 氏名, 生年月日元号, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 下位語予防サービス計画, 介護予防サービス計画事業所番号, 介護予防サービス計画事業所名称, 受給開始日, 受給中止日, 住所地特例対象者, サービス種類1, サービス種類2, サービス種類3, サービス種類4, 名称1, 名称2, 名称3, 名称4, サービス実日数1, サービス実日数2, サービス実日数3, サービス実日数4, 計画単位数1, 計画単位数2, 計画単位数3, 計画単位数4, 限度額管理対象単位数1, 限度額管理対象単位数2, 限度額管理対象単位数3, 限度額管理対象単位数4, 限度額管理対象外単位数1, 限度額管理対象外単位数2, 限度額管理対象外単位数3, 限度額管理対象外単位数4, 給付単位数1, 給付単位数2, 給付単位数3, 給付単位数4, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 公費1日数の割合, 公費2日数の割合, 公費3日数の割合, 公費分単位数11, 公費分単位数12, 公費分単位数13, 公費分単位数14, 公費分単位数21, 公費分単位数22, 公費分単位数23, 公費分単位数24, 公費分単位数31, 公費分単位数32, 公費分単位数33, 公費分単位数34, 単位数単価1, 単位数単価2, 単位数単価3, 単位数単価4, 事業費請求額1, 事業費請求額2, 事業費請求額3, 事業費請求額4, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 公費請求額11, 公費請求額12, 公費請求額13, 公費請求額14, 公費請求額21, 公費請求額22, 公費請求額23, 公費請求額24, 公費請求額31, 公費請求額32, 公費請求額33, 公費請求額34, 公費分本人負担11, 公費分本人負担12, 公費分本人負担13, 公費分本人負担14, 公費分本人負担21, 公費分本人負担22, 公費分本人負担23, 公費分本人負担24, 公費分本人負担31, 公費分本人負担32, 公費分本人負担33, 公費分本人負担34, 事業費請求額合計, 利用者負担額合計, 公費請求額合計, 公費分本人負担合計, 枚中, 枚目}
            rowH27様式第二の三Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowH27様式第二の三Row)
            Return rowH27様式第二の三Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第二の三DataTable = CType(MyBase.Clone,  _
                    様式第二の三DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第二の三DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column生年月日元号 = MyBase.Columns("生年月日元号")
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
            Me.column下位語予防サービス計画 = MyBase.Columns("下位語予防サービス計画")
            Me.column介護予防サービス計画事業所番号 = MyBase.Columns("介護予防サービス計画事業所番号")
            Me.column介護予防サービス計画事業所名称 = MyBase.Columns("介護予防サービス計画事業所名称")
            Me.column受給開始日 = MyBase.Columns("受給開始日")
            Me.column受給中止日 = MyBase.Columns("受給中止日")
            Me.column住所地特例対象者 = MyBase.Columns("住所地特例対象者")
            Me.columnサービス種類1 = MyBase.Columns("サービス種類1")
            Me.columnサービス種類2 = MyBase.Columns("サービス種類2")
            Me.columnサービス種類3 = MyBase.Columns("サービス種類3")
            Me.columnサービス種類4 = MyBase.Columns("サービス種類4")
            Me.column名称1 = MyBase.Columns("名称1")
            Me.column名称2 = MyBase.Columns("名称2")
            Me.column名称3 = MyBase.Columns("名称3")
            Me.column名称4 = MyBase.Columns("名称4")
            Me.columnサービス実日数1 = MyBase.Columns("サービス実日数1")
            Me.columnサービス実日数2 = MyBase.Columns("サービス実日数2")
            Me.columnサービス実日数3 = MyBase.Columns("サービス実日数3")
            Me.columnサービス実日数4 = MyBase.Columns("サービス実日数4")
            Me.column計画単位数1 = MyBase.Columns("計画単位数1")
            Me.column計画単位数2 = MyBase.Columns("計画単位数2")
            Me.column計画単位数3 = MyBase.Columns("計画単位数3")
            Me.column計画単位数4 = MyBase.Columns("計画単位数4")
            Me.column限度額管理対象単位数1 = MyBase.Columns("限度額管理対象単位数1")
            Me.column限度額管理対象単位数2 = MyBase.Columns("限度額管理対象単位数2")
            Me.column限度額管理対象単位数3 = MyBase.Columns("限度額管理対象単位数3")
            Me.column限度額管理対象単位数4 = MyBase.Columns("限度額管理対象単位数4")
            Me.column限度額管理対象外単位数1 = MyBase.Columns("限度額管理対象外単位数1")
            Me.column限度額管理対象外単位数2 = MyBase.Columns("限度額管理対象外単位数2")
            Me.column限度額管理対象外単位数3 = MyBase.Columns("限度額管理対象外単位数3")
            Me.column限度額管理対象外単位数4 = MyBase.Columns("限度額管理対象外単位数4")
            Me.column給付単位数1 = MyBase.Columns("給付単位数1")
            Me.column給付単位数2 = MyBase.Columns("給付単位数2")
            Me.column給付単位数3 = MyBase.Columns("給付単位数3")
            Me.column給付単位数4 = MyBase.Columns("給付単位数4")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column公費1日数の割合 = MyBase.Columns("公費1日数の割合")
            Me.column公費2日数の割合 = MyBase.Columns("公費2日数の割合")
            Me.column公費3日数の割合 = MyBase.Columns("公費3日数の割合")
            Me.column公費分単位数11 = MyBase.Columns("公費分単位数11")
            Me.column公費分単位数12 = MyBase.Columns("公費分単位数12")
            Me.column公費分単位数13 = MyBase.Columns("公費分単位数13")
            Me.column公費分単位数14 = MyBase.Columns("公費分単位数14")
            Me.column公費分単位数21 = MyBase.Columns("公費分単位数21")
            Me.column公費分単位数22 = MyBase.Columns("公費分単位数22")
            Me.column公費分単位数23 = MyBase.Columns("公費分単位数23")
            Me.column公費分単位数24 = MyBase.Columns("公費分単位数24")
            Me.column公費分単位数31 = MyBase.Columns("公費分単位数31")
            Me.column公費分単位数32 = MyBase.Columns("公費分単位数32")
            Me.column公費分単位数33 = MyBase.Columns("公費分単位数33")
            Me.column公費分単位数34 = MyBase.Columns("公費分単位数34")
            Me.column単位数単価1 = MyBase.Columns("単位数単価1")
            Me.column単位数単価2 = MyBase.Columns("単位数単価2")
            Me.column単位数単価3 = MyBase.Columns("単位数単価3")
            Me.column単位数単価4 = MyBase.Columns("単位数単価4")
            Me.column事業費請求額1 = MyBase.Columns("事業費請求額1")
            Me.column事業費請求額2 = MyBase.Columns("事業費請求額2")
            Me.column事業費請求額3 = MyBase.Columns("事業費請求額3")
            Me.column事業費請求額4 = MyBase.Columns("事業費請求額4")
            Me.column利用者負担額1 = MyBase.Columns("利用者負担額1")
            Me.column利用者負担額2 = MyBase.Columns("利用者負担額2")
            Me.column利用者負担額3 = MyBase.Columns("利用者負担額3")
            Me.column利用者負担額4 = MyBase.Columns("利用者負担額4")
            Me.column公費請求額11 = MyBase.Columns("公費請求額11")
            Me.column公費請求額12 = MyBase.Columns("公費請求額12")
            Me.column公費請求額13 = MyBase.Columns("公費請求額13")
            Me.column公費請求額14 = MyBase.Columns("公費請求額14")
            Me.column公費請求額21 = MyBase.Columns("公費請求額21")
            Me.column公費請求額22 = MyBase.Columns("公費請求額22")
            Me.column公費請求額23 = MyBase.Columns("公費請求額23")
            Me.column公費請求額24 = MyBase.Columns("公費請求額24")
            Me.column公費請求額31 = MyBase.Columns("公費請求額31")
            Me.column公費請求額32 = MyBase.Columns("公費請求額32")
            Me.column公費請求額33 = MyBase.Columns("公費請求額33")
            Me.column公費請求額34 = MyBase.Columns("公費請求額34")
            Me.column公費分本人負担11 = MyBase.Columns("公費分本人負担11")
            Me.column公費分本人負担12 = MyBase.Columns("公費分本人負担12")
            Me.column公費分本人負担13 = MyBase.Columns("公費分本人負担13")
            Me.column公費分本人負担14 = MyBase.Columns("公費分本人負担14")
            Me.column公費分本人負担21 = MyBase.Columns("公費分本人負担21")
            Me.column公費分本人負担22 = MyBase.Columns("公費分本人負担22")
            Me.column公費分本人負担23 = MyBase.Columns("公費分本人負担23")
            Me.column公費分本人負担24 = MyBase.Columns("公費分本人負担24")
            Me.column公費分本人負担31 = MyBase.Columns("公費分本人負担31")
            Me.column公費分本人負担32 = MyBase.Columns("公費分本人負担32")
            Me.column公費分本人負担33 = MyBase.Columns("公費分本人負担33")
            Me.column公費分本人負担34 = MyBase.Columns("公費分本人負担34")
            Me.column事業費請求額合計 = MyBase.Columns("事業費請求額合計")
            Me.column利用者負担額合計 = MyBase.Columns("利用者負担額合計")
            Me.column公費請求額合計 = MyBase.Columns("公費請求額合計")
            Me.column公費分本人負担合計 = MyBase.Columns("公費分本人負担合計")
            Me.column枚中 = MyBase.Columns("枚中")
            Me.column枚目 = MyBase.Columns("枚目")
        End Sub
        
    End Class
    
End Class
