Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第十DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第十Row)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分請求額
            End Get
        End Property
        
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
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第十Row
            Get
                Return CType(Me.Rows(index),様式第十Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第十Row(ByVal row As 様式第十Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第十Row( _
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
                    ByVal 入所年月日 As String,  _
                    ByVal 退所年月日 As String,  _
                    ByVal 入所実日数 As Integer,  _
                    ByVal 外泊日数 As Integer,  _
                    ByVal 主傷病 As String,  _
                    ByVal 入所前の状況 As Integer,  _
                    ByVal 退所後の状況 As Integer,  _
                    ByVal サービス単位数合計 As Integer,  _
                    ByVal 公費対象単位数合計 As Integer,  _
                    ByVal 傷病名 As String,  _
                    ByVal 識別番号1 As String,  _
                    ByVal 識別番号2 As String,  _
                    ByVal 識別番号3 As String,  _
                    ByVal 識別番号4 As String,  _
                    ByVal 識別番号5 As String,  _
                    ByVal 内容1 As String,  _
                    ByVal 内容2 As String,  _
                    ByVal 内容3 As String,  _
                    ByVal 内容4 As String,  _
                    ByVal 内容5 As String,  _
                    ByVal 単位数1 As Integer,  _
                    ByVal 単位数2 As Integer,  _
                    ByVal 単位数3 As Integer,  _
                    ByVal 単位数4 As Integer,  _
                    ByVal 単位数5 As Integer,  _
                    ByVal 回数1 As Integer,  _
                    ByVal 回数2 As Integer,  _
                    ByVal 回数3 As Integer,  _
                    ByVal 回数4 As Integer,  _
                    ByVal 回数5 As Integer,  _
                    ByVal 保険分単位数1 As Integer,  _
                    ByVal 保険分単位数2 As Integer,  _
                    ByVal 保険分単位数3 As Integer,  _
                    ByVal 保険分単位数4 As Integer,  _
                    ByVal 保険分単位数5 As Integer,  _
                    ByVal 保険分単位数合計 As Integer,  _
                    ByVal 公費回数11 As Integer,  _
                    ByVal 公費回数12 As Integer,  _
                    ByVal 公費回数13 As Integer,  _
                    ByVal 公費回数14 As Integer,  _
                    ByVal 公費回数15 As Integer,  _
                    ByVal 公費回数21 As Integer,  _
                    ByVal 公費回数22 As Integer,  _
                    ByVal 公費回数23 As Integer,  _
                    ByVal 公費回数24 As Integer,  _
                    ByVal 公費回数25 As Integer,  _
                    ByVal 公費回数31 As Integer,  _
                    ByVal 公費回数32 As Integer,  _
                    ByVal 公費回数33 As Integer,  _
                    ByVal 公費回数34 As Integer,  _
                    ByVal 公費回数35 As Integer,  _
                    ByVal 公費分単位数11 As Integer,  _
                    ByVal 公費分単位数12 As Integer,  _
                    ByVal 公費分単位数13 As Integer,  _
                    ByVal 公費分単位数14 As Integer,  _
                    ByVal 公費分単位数15 As Integer,  _
                    ByVal 公費分単位数21 As Integer,  _
                    ByVal 公費分単位数22 As Integer,  _
                    ByVal 公費分単位数23 As Integer,  _
                    ByVal 公費分単位数24 As Integer,  _
                    ByVal 公費分単位数25 As Integer,  _
                    ByVal 公費分単位数31 As Integer,  _
                    ByVal 公費分単位数32 As Integer,  _
                    ByVal 公費分単位数33 As Integer,  _
                    ByVal 公費分単位数34 As Integer,  _
                    ByVal 公費分単位数35 As Integer,  _
                    ByVal 公費分単位数合計 As String,  _
                    ByVal 摘要1 As String,  _
                    ByVal 摘要2 As String,  _
                    ByVal 摘要3 As String,  _
                    ByVal 摘要4 As String,  _
                    ByVal 摘要5 As String,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費1給付率 As Single,  _
                    ByVal 公費2給付率 As Single,  _
                    ByVal 公費3給付率 As Single,  _
                    ByVal 単位数合計保険分 As Single,  _
                    ByVal 単位数単価保険分 As Single,  _
                    ByVal 請求額保険分 As Integer,  _
                    ByVal 利用者負担額保険分 As Integer,  _
                    ByVal 単位数合計公費分 As Single,  _
                    ByVal 単位数単価公費分 As Single,  _
                    ByVal 請求額公費分 As Integer,  _
                    ByVal 利用者負担額公費分 As Integer,  _
                    ByVal 保険分特定治療単位数合計 As Single,  _
                    ByVal 保険分特定治療請求額 As Integer,  _
                    ByVal 保険分特定治療利用者負担額 As Integer,  _
                    ByVal 公費分特定治療単位数合計 As Single,  _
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
                    ByVal 枚目 As Integer) As 様式第十Row
            Dim rowA As 様式第十Row = CType(Me.NewRow,様式第十Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 入所年月日, 退所年月日, 入所実日数, 外泊日数, 主傷病, 入所前の状況, 退所後の状況, サービス単位数合計, 公費対象単位数合計, 傷病名, 識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5, 内容1, 内容2, 内容3, 内容4, 内容5, 単位数1, 単位数2, 単位数3, 単位数4, 単位数5, 回数1, 回数2, 回数3, 回数4, 回数5, 保険分単位数1, 保険分単位数2, 保険分単位数3, 保険分単位数4, 保険分単位数5, 保険分単位数合計, 公費回数11, 公費回数12, 公費回数13, 公費回数14, 公費回数15, 公費回数21, 公費回数22, 公費回数23, 公費回数24, 公費回数25, 公費回数31, 公費回数32, 公費回数33, 公費回数34, 公費回数35, 公費分単位数11, 公費分単位数12, 公費分単位数13, 公費分単位数14, 公費分単位数15, 公費分単位数21, 公費分単位数22, 公費分単位数23, 公費分単位数24, 公費分単位数25, 公費分単位数31, 公費分単位数32, 公費分単位数33, 公費分単位数34, 公費分単位数35, 公費分単位数合計, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 単位数合計保険分, 単位数単価保険分, 請求額保険分, 利用者負担額保険分, 単位数合計公費分, 単位数単価公費分, 請求額公費分, 利用者負担額公費分, 保険分特定治療単位数合計, 保険分特定治療請求額, 保険分特定治療利用者負担額, 公費分特定治療単位数合計, 公費分特定治療請求額, 公費分特定治療利用者負担額, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数11, 公費日数12, 公費日数13, 公費日数14, 公費日数21, 公費日数22, 公費日数23, 公費日数24, 公費日数31, 公費日数32, 公費日数33, 公費日数34, 公費分11, 公費分12, 公費分13, 公費分14, 公費分21, 公費分22, 公費分23, 公費分24, 公費分31, 公費分32, 公費分33, 公費分34, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 給付, 枚中, 枚目}
            rowA.ItemArray = columnValuesArray
            Me.Rows.Add(rowA)
            Return rowA
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第十DataTable = CType(MyBase.Clone,様式第十DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第十DataTable()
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
            Me.column傷病名 = MyBase.Columns("傷病名")
            Me.column識別番号1 = MyBase.Columns("識別番号1")
            Me.column識別番号2 = MyBase.Columns("識別番号2")
            Me.column識別番号3 = MyBase.Columns("識別番号3")
            Me.column識別番号4 = MyBase.Columns("識別番号4")
            Me.column識別番号5 = MyBase.Columns("識別番号5")
            Me.column内容1 = MyBase.Columns("内容1")
            Me.column内容2 = MyBase.Columns("内容2")
            Me.column内容3 = MyBase.Columns("内容3")
            Me.column内容4 = MyBase.Columns("内容4")
            Me.column内容5 = MyBase.Columns("内容5")
            Me.column単位数1 = MyBase.Columns("単位数1")
            Me.column単位数2 = MyBase.Columns("単位数2")
            Me.column単位数3 = MyBase.Columns("単位数3")
            Me.column単位数4 = MyBase.Columns("単位数4")
            Me.column単位数5 = MyBase.Columns("単位数5")
            Me.column回数1 = MyBase.Columns("回数1")
            Me.column回数2 = MyBase.Columns("回数2")
            Me.column回数3 = MyBase.Columns("回数3")
            Me.column回数4 = MyBase.Columns("回数4")
            Me.column回数5 = MyBase.Columns("回数5")
            Me.column保険分単位数1 = MyBase.Columns("保険分単位数1")
            Me.column保険分単位数2 = MyBase.Columns("保険分単位数2")
            Me.column保険分単位数3 = MyBase.Columns("保険分単位数3")
            Me.column保険分単位数4 = MyBase.Columns("保険分単位数4")
            Me.column保険分単位数5 = MyBase.Columns("保険分単位数5")
            Me.column保険分単位数合計 = MyBase.Columns("保険分単位数合計")
            Me.column公費回数11 = MyBase.Columns("公費回数11")
            Me.column公費回数12 = MyBase.Columns("公費回数12")
            Me.column公費回数13 = MyBase.Columns("公費回数13")
            Me.column公費回数14 = MyBase.Columns("公費回数14")
            Me.column公費回数15 = MyBase.Columns("公費回数15")
            Me.column公費回数21 = MyBase.Columns("公費回数21")
            Me.column公費回数22 = MyBase.Columns("公費回数22")
            Me.column公費回数23 = MyBase.Columns("公費回数23")
            Me.column公費回数24 = MyBase.Columns("公費回数24")
            Me.column公費回数25 = MyBase.Columns("公費回数25")
            Me.column公費回数31 = MyBase.Columns("公費回数31")
            Me.column公費回数32 = MyBase.Columns("公費回数32")
            Me.column公費回数33 = MyBase.Columns("公費回数33")
            Me.column公費回数34 = MyBase.Columns("公費回数34")
            Me.column公費回数35 = MyBase.Columns("公費回数35")
            Me.column公費分単位数11 = MyBase.Columns("公費分単位数11")
            Me.column公費分単位数12 = MyBase.Columns("公費分単位数12")
            Me.column公費分単位数13 = MyBase.Columns("公費分単位数13")
            Me.column公費分単位数14 = MyBase.Columns("公費分単位数14")
            Me.column公費分単位数15 = MyBase.Columns("公費分単位数15")
            Me.column公費分単位数21 = MyBase.Columns("公費分単位数21")
            Me.column公費分単位数22 = MyBase.Columns("公費分単位数22")
            Me.column公費分単位数23 = MyBase.Columns("公費分単位数23")
            Me.column公費分単位数24 = MyBase.Columns("公費分単位数24")
            Me.column公費分単位数25 = MyBase.Columns("公費分単位数25")
            Me.column公費分単位数31 = MyBase.Columns("公費分単位数31")
            Me.column公費分単位数32 = MyBase.Columns("公費分単位数32")
            Me.column公費分単位数33 = MyBase.Columns("公費分単位数33")
            Me.column公費分単位数34 = MyBase.Columns("公費分単位数34")
            Me.column公費分単位数35 = MyBase.Columns("公費分単位数35")
            Me.column公費分単位数合計 = MyBase.Columns("公費分単位数合計")
            Me.column摘要1 = MyBase.Columns("摘要1")
            Me.column摘要2 = MyBase.Columns("摘要2")
            Me.column摘要3 = MyBase.Columns("摘要3")
            Me.column摘要4 = MyBase.Columns("摘要4")
            Me.column摘要5 = MyBase.Columns("摘要5")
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
            Me.column保険分特定治療請求額 = MyBase.Columns("保険分特定治療請求額")
            Me.column保険分特定治療利用者負担額 = MyBase.Columns("保険分特定治療利用者負担額")
            Me.column公費分特定治療単位数合計 = MyBase.Columns("公費分特定治療単位数合計")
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
