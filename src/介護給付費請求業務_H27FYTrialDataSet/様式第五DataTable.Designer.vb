Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第五DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第五Row)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第五Row
            Get
                Return CType(Me.Rows(index),様式第五Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第五Row(ByVal row As 様式第五Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第五Row( _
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
                    ByVal 計画単位数 As Integer,  _
                    ByVal 限度額管理対象単位数 As Integer,  _
                    ByVal 限度額管理対象外単位数 As Integer,  _
                    ByVal 給付単位数保険分 As Integer,  _
                    ByVal 給付単位数公費分 As Integer,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費1給付率 As Single,  _
                    ByVal 公費2給付率 As Single,  _
                    ByVal 公費3給付率 As Single,  _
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
                    ByVal 枚目 As Integer) As 様式第五Row
            Dim row様式第五Row As 様式第五Row = CType(Me.NewRow,様式第五Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 居宅サービス計画, 居宅サービス計画事業所番号, 居宅サービス計画事業所名称, 入所年月日, 退所年月日, 短期入所実日数, サービス単位数合計, 公費対象単位数合計, 傷病名, 識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5, 内容1, 内容2, 内容3, 内容4, 内容5, 単位数1, 単位数2, 単位数3, 単位数4, 単位数5, 回数1, 回数2, 回数3, 回数4, 回数5, 保険分単位数1, 保険分単位数2, 保険分単位数3, 保険分単位数4, 保険分単位数5, 保険分単位数合計, 公費回数11, 公費回数12, 公費回数13, 公費回数14, 公費回数15, 公費回数21, 公費回数22, 公費回数23, 公費回数24, 公費回数25, 公費回数31, 公費回数32, 公費回数33, 公費回数34, 公費回数35, 公費分単位数11, 公費分単位数12, 公費分単位数13, 公費分単位数14, 公費分単位数15, 公費分単位数21, 公費分単位数22, 公費分単位数23, 公費分単位数24, 公費分単位数25, 公費分単位数31, 公費分単位数32, 公費分単位数33, 公費分単位数34, 公費分単位数35, 公費分単位数合計, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 計画単位数, 限度額管理対象単位数, 限度額管理対象外単位数, 給付単位数保険分, 給付単位数公費分, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 請求額, 単位数単価, 保険請求額保険分, 保険請求額公費分, 利用者負担額保険分, 利用者負担額公費分, 保険分特定治療給付単位数, 保険分特定治療給付率, 保険分特定治療請求額, 保険分特定治療利用者負担額, 公費分特定治療給付単位数, 公費分特定治療給付率, 公費分特定治療請求額, 公費分特定治療利用者負担額, サービス内容1, サービス内容2, サービス内容3, サービス内容4, サービスコード1, サービスコード2, サービスコード3, サービスコード4, 費用単価1, 費用単価2, 費用単価3, 費用単価4, 負担限度額1, 負担限度額2, 負担限度額3, 負担限度額4, 日数1, 日数2, 日数3, 日数4, 費用額1, 費用額2, 費用額3, 費用額4, 保険分1, 保険分2, 保険分3, 保険分4, 公費日数11, 公費日数12, 公費日数13, 公費日数14, 公費日数21, 公費日数22, 公費日数23, 公費日数24, 公費日数31, 公費日数32, 公費日数33, 公費日数34, 公費分11, 公費分12, 公費分13, 公費分14, 公費分21, 公費分22, 公費分23, 公費分24, 公費分31, 公費分32, 公費分33, 公費分34, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 費用額合計, 公費分合計, 利用者負担額合計, 保険分請求額, 公費分請求額, 公費分本人負担月額, 給付, 枚中, 枚目}
            row様式第五Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第五Row)
            Return row様式第五Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第五DataTable = CType(MyBase.Clone,様式第五DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第五DataTable()
        End Function
        
    End Class
    
End Class
