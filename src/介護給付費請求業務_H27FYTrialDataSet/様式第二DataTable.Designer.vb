Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第二Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額61Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額61Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額61Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考61Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額65Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額65Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額65Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考65Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額74Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額74
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額74Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額74
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額74Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額74
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考74Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考74
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額75Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額75
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額75Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額75
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額75Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額75
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考75Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考75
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第二Row
            Get
                Return CType(Me.Rows(index),様式第二Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第二Row(ByVal row As 様式第二Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第二Row( _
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
                    ByVal 居宅サービス計画 As String,  _
                    ByVal 居宅サービス計画事業所番号 As String,  _
                    ByVal 居宅サービス計画事業所名称 As String,  _
                    ByVal 受給開始日 As String,  _
                    ByVal 受給中止日 As String,  _
                    ByVal 中止理由 As String,  _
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
                    ByVal 保険請求額1 As Integer,  _
                    ByVal 保険請求額2 As Integer,  _
                    ByVal 保険請求額3 As Integer,  _
                    ByVal 保険請求額4 As Integer,  _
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
                    ByVal 保険請求額合計 As Integer,  _
                    ByVal 利用者負担額合計 As Integer,  _
                    ByVal 公費請求額合計 As Integer,  _
                    ByVal 公費分本人負担合計 As Integer,  _
                    ByVal 軽減率 As Single,  _
                    ByVal 受領すべき利用者負担の総額11 As Integer,  _
                    ByVal 軽減額11 As Integer,  _
                    ByVal 軽減後利用者負担額11 As Integer,  _
                    ByVal 備考11 As String,  _
                    ByVal 受領すべき利用者負担の総額15 As Integer,  _
                    ByVal 軽減額15 As Integer,  _
                    ByVal 軽減後利用者負担額15 As Integer,  _
                    ByVal 備考15 As String,  _
                    ByVal 受領すべき利用者負担の総額71 As Integer,  _
                    ByVal 軽減額71 As Integer,  _
                    ByVal 軽減後利用者負担額71 As Integer,  _
                    ByVal 備考71 As String,  _
                    ByVal 受領すべき利用者負担の総額72 As Integer,  _
                    ByVal 軽減額72 As Integer,  _
                    ByVal 軽減後利用者負担額72 As Integer,  _
                    ByVal 備考72 As String,  _
                    ByVal 受領すべき利用者負担の総額73 As Integer,  _
                    ByVal 軽減額73 As Integer,  _
                    ByVal 軽減後利用者負担額73 As Integer,  _
                    ByVal 備考73 As String,  _
                    ByVal 受領すべき利用者負担の総額61 As Integer,  _
                    ByVal 軽減額61 As Integer,  _
                    ByVal 軽減後利用者負担額61 As Integer,  _
                    ByVal 備考61 As String,  _
                    ByVal 受領すべき利用者負担の総額65 As Integer,  _
                    ByVal 軽減額65 As Integer,  _
                    ByVal 軽減後利用者負担額65 As Integer,  _
                    ByVal 備考65 As String,  _
                    ByVal 受領すべき利用者負担の総額74 As Integer,  _
                    ByVal 軽減額74 As Integer,  _
                    ByVal 軽減後利用者負担額74 As Integer,  _
                    ByVal 備考74 As String,  _
                    ByVal 受領すべき利用者負担の総額75 As Integer,  _
                    ByVal 軽減額75 As Integer,  _
                    ByVal 軽減後利用者負担額75 As Integer,  _
                    ByVal 備考75 As String,  _
                    ByVal 給付 As Integer,  _
                    ByVal 枚中 As Integer,  _
                    ByVal 枚目 As Integer) As 様式第二Row
            Dim row様式第二Row As 様式第二Row = CType(Me.NewRow,様式第二Row)
            Dim columnValuesArray() As Object = New Object() {公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, 整理番号, フリガナ, 氏名, 生年月日元号, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 居宅サービス計画, 居宅サービス計画事業所番号, 居宅サービス計画事業所名称, 受給開始日, 受給中止日, 中止理由, サービス種類1, サービス種類2, サービス種類3, サービス種類4, 名称1, 名称2, 名称3, 名称4, サービス実日数1, サービス実日数2, サービス実日数3, サービス実日数4, 計画単位数1, 計画単位数2, 計画単位数3, 計画単位数4, 限度額管理対象単位数1, 限度額管理対象単位数2, 限度額管理対象単位数3, 限度額管理対象単位数4, 限度額管理対象外単位数1, 限度額管理対象外単位数2, 限度額管理対象外単位数3, 限度額管理対象外単位数4, 給付単位数1, 給付単位数2, 給付単位数3, 給付単位数4, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 公費1日数の割合, 公費2日数の割合, 公費3日数の割合, 公費分単位数11, 公費分単位数12, 公費分単位数13, 公費分単位数14, 公費分単位数21, 公費分単位数22, 公費分単位数23, 公費分単位数24, 公費分単位数31, 公費分単位数32, 公費分単位数33, 公費分単位数34, 単位数単価1, 単位数単価2, 単位数単価3, 単位数単価4, 保険請求額1, 保険請求額2, 保険請求額3, 保険請求額4, 利用者負担額1, 利用者負担額2, 利用者負担額3, 利用者負担額4, 公費請求額11, 公費請求額12, 公費請求額13, 公費請求額14, 公費請求額21, 公費請求額22, 公費請求額23, 公費請求額24, 公費請求額31, 公費請求額32, 公費請求額33, 公費請求額34, 公費分本人負担11, 公費分本人負担12, 公費分本人負担13, 公費分本人負担14, 公費分本人負担21, 公費分本人負担22, 公費分本人負担23, 公費分本人負担24, 公費分本人負担31, 公費分本人負担32, 公費分本人負担33, 公費分本人負担34, 保険請求額合計, 利用者負担額合計, 公費請求額合計, 公費分本人負担合計, 軽減率, 受領すべき利用者負担の総額11, 軽減額11, 軽減後利用者負担額11, 備考11, 受領すべき利用者負担の総額15, 軽減額15, 軽減後利用者負担額15, 備考15, 受領すべき利用者負担の総額71, 軽減額71, 軽減後利用者負担額71, 備考71, 受領すべき利用者負担の総額72, 軽減額72, 軽減後利用者負担額72, 備考72, 受領すべき利用者負担の総額73, 軽減額73, 軽減後利用者負担額73, 備考73, 受領すべき利用者負担の総額61, 軽減額61, 軽減後利用者負担額61, 備考61, 受領すべき利用者負担の総額65, 軽減額65, 軽減後利用者負担額65, 備考65, 受領すべき利用者負担の総額74, 軽減額74, 軽減後利用者負担額74, 備考74, 受領すべき利用者負担の総額75, 軽減額75, 軽減後利用者負担額75, 備考75, 給付, 枚中, 枚目}
            row様式第二Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第二Row)
            Return row様式第二Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第二DataTable = CType(MyBase.Clone,様式第二DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第二DataTable()
        End Function
        
    End Class
    
End Class
