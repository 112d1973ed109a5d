Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 共通項目DataTable
        Inherits Global.System.Data.TypedTableBase(Of 共通項目Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 変更後認定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変更後認定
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
        Public ReadOnly Property 軽減率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担段階Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担段階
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 共通項目Row
            Get
                Return CType(Me.Rows(index),共通項目Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通項目RowChanging As 共通項目RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通項目RowChanged As 共通項目RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通項目RowDeleting As 共通項目RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通項目RowDeleted As 共通項目RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add共通項目Row(ByVal row As 共通項目Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add共通項目Row( _
                    ByVal 公費負担者番号1 As Integer,  _
                    ByVal 公費負担者番号2 As Integer,  _
                    ByVal 公費負担者番号3 As Integer,  _
                    ByVal 公費受給者番号1 As Integer,  _
                    ByVal 公費受給者番号2 As Integer,  _
                    ByVal 公費受給者番号3 As Integer,  _
                    ByVal 保険者番号 As String,  _
                    ByVal 保険者名 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 整理番号 As Integer,  _
                    ByVal 氏名 As String,  _
                    ByVal よみ As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 性別 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 住所 As String,  _
                    ByVal 連絡先TEL As String,  _
                    ByVal 連絡先FAX As String,  _
                    ByVal 介護区分 As String,  _
                    ByVal 変更後介護区分 As String,  _
                    ByVal 介護区分変更日 As String,  _
                    ByVal 認定有効期間開始 As String,  _
                    ByVal 認定有効期間終了 As String,  _
                    ByVal 担当者名 As String,  _
                    ByVal メールアドレス As String,  _
                    ByVal 居宅サービス計画作成依頼届出月日 As String,  _
                    ByVal 介護支援事業所 As String,  _
                    ByVal 介護支援事業所番号 As String,  _
                    ByVal 介護支援事業所郵便番号 As String,  _
                    ByVal 介護支援事業所所在地 As String,  _
                    ByVal 介護支援事業所連絡先 As String,  _
                    ByVal 居宅サービス計画 As Integer,  _
                    ByVal 受給開始日 As String,  _
                    ByVal 受給中止日 As String,  _
                    ByVal 非該当 As Boolean,  _
                    ByVal 介護保険施設 As Boolean,  _
                    ByVal 医療機関入院 As Boolean,  _
                    ByVal 死亡 As Boolean,  _
                    ByVal その他 As Boolean,  _
                    ByVal 介護老人福祉施設入所 As Boolean,  _
                    ByVal 介護老人保健施設入所 As Boolean,  _
                    ByVal 介護療養型医療施設入院 As Boolean,  _
                    ByVal 入所年月日 As String,  _
                    ByVal 退所年月日 As String,  _
                    ByVal 外泊日数 As Integer,  _
                    ByVal 主傷病 As String,  _
                    ByVal 入所前の状況 As Integer,  _
                    ByVal 退所後の状況 As Integer,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費給付 As Integer,  _
                    ByVal 低所得者対策有 As Boolean,  _
                    ByVal 低所得者対策無 As Boolean,  _
                    ByVal 前月までの短期入所利用日数 As String,  _
                    ByVal 日付 As Date,  _
                    ByVal 公費日数の割合1 As Single,  _
                    ByVal 公費日数の割合2 As Integer,  _
                    ByVal 公費日数の割合3 As Integer,  _
                    ByVal 介護の種類 As String,  _
                    ByVal 表示 As Boolean,  _
                    ByVal 認定 As String,  _
                    ByVal 変更後認定 As String,  _
                    ByVal 給付 As Integer,  _
                    ByVal 軽減率 As Single,  _
                    ByVal 利用者負担段階 As String) As 共通項目Row
            Dim row共通項目Row As 共通項目Row = CType(Me.NewRow,共通項目Row)
            Dim columnValuesArray() As Object = New Object() {公費負担者番号1, 公費負担者番号2, 公費負担者番号3, 公費受給者番号1, 公費受給者番号2, 公費受給者番号3, 保険者番号, 保険者名, 被保険者番号, 整理番号, 氏名, よみ, 生年月日, 性別, 郵便番号, 住所, 連絡先TEL, 連絡先FAX, 介護区分, 変更後介護区分, 介護区分変更日, 認定有効期間開始, 認定有効期間終了, 担当者名, メールアドレス, 居宅サービス計画作成依頼届出月日, 介護支援事業所, 介護支援事業所番号, 介護支援事業所郵便番号, 介護支援事業所所在地, 介護支援事業所連絡先, 居宅サービス計画, 受給開始日, 受給中止日, 非該当, 介護保険施設, 医療機関入院, 死亡, その他, 介護老人福祉施設入所, 介護老人保健施設入所, 介護療養型医療施設入院, 入所年月日, 退所年月日, 外泊日数, 主傷病, 入所前の状況, 退所後の状況, 保険給付率, 公費給付, 低所得者対策有, 低所得者対策無, 前月までの短期入所利用日数, 日付, 公費日数の割合1, 公費日数の割合2, 公費日数の割合3, 介護の種類, 表示, 認定, 変更後認定, 給付, 軽減率, 利用者負担段階}
            row共通項目Row.ItemArray = columnValuesArray
            Me.Rows.Add(row共通項目Row)
            Return row共通項目Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 共通項目DataTable = CType(MyBase.Clone,共通項目DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 共通項目DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column公費負担者番号1 = MyBase.Columns("公費負担者番号1")
            Me.column公費負担者番号2 = MyBase.Columns("公費負担者番号2")
            Me.column公費負担者番号3 = MyBase.Columns("公費負担者番号3")
            Me.column公費受給者番号1 = MyBase.Columns("公費受給者番号1")
            Me.column公費受給者番号2 = MyBase.Columns("公費受給者番号2")
            Me.column公費受給者番号3 = MyBase.Columns("公費受給者番号3")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column保険者名 = MyBase.Columns("保険者名")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.columnよみ = MyBase.Columns("よみ")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別 = MyBase.Columns("性別")
            Me.column郵便番号 = MyBase.Columns("郵便番号")
            Me.column住所 = MyBase.Columns("住所")
            Me.column連絡先TEL = MyBase.Columns("連絡先TEL")
            Me.column連絡先FAX = MyBase.Columns("連絡先FAX")
            Me.column介護区分 = MyBase.Columns("介護区分")
            Me.column変更後介護区分 = MyBase.Columns("変更後介護区分")
            Me.column介護区分変更日 = MyBase.Columns("介護区分変更日")
            Me.column認定有効期間開始 = MyBase.Columns("認定有効期間開始")
            Me.column認定有効期間終了 = MyBase.Columns("認定有効期間終了")
            Me.column担当者名 = MyBase.Columns("担当者名")
            Me.columnメールアドレス = MyBase.Columns("メールアドレス")
            Me.column居宅サービス計画作成依頼届出月日 = MyBase.Columns("居宅サービス計画作成依頼届出月日")
            Me.column介護支援事業所 = MyBase.Columns("介護支援事業所")
            Me.column介護支援事業所番号 = MyBase.Columns("介護支援事業所番号")
            Me.column介護支援事業所郵便番号 = MyBase.Columns("介護支援事業所郵便番号")
            Me.column介護支援事業所所在地 = MyBase.Columns("介護支援事業所所在地")
            Me.column介護支援事業所連絡先 = MyBase.Columns("介護支援事業所連絡先")
            Me.column居宅サービス計画 = MyBase.Columns("居宅サービス計画")
            Me.column受給開始日 = MyBase.Columns("受給開始日")
            Me.column受給中止日 = MyBase.Columns("受給中止日")
            Me.column非該当 = MyBase.Columns("非該当")
            Me.column介護保険施設 = MyBase.Columns("介護保険施設")
            Me.column医療機関入院 = MyBase.Columns("医療機関入院")
            Me.column死亡 = MyBase.Columns("死亡")
            Me.columnその他 = MyBase.Columns("その他")
            Me.column介護老人福祉施設入所 = MyBase.Columns("介護老人福祉施設入所")
            Me.column介護老人保健施設入所 = MyBase.Columns("介護老人保健施設入所")
            Me.column介護療養型医療施設入院 = MyBase.Columns("介護療養型医療施設入院")
            Me.column入所年月日 = MyBase.Columns("入所年月日")
            Me.column退所年月日 = MyBase.Columns("退所年月日")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column主傷病 = MyBase.Columns("主傷病")
            Me.column入所前の状況 = MyBase.Columns("入所前の状況")
            Me.column退所後の状況 = MyBase.Columns("退所後の状況")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費給付 = MyBase.Columns("公費給付")
            Me.column低所得者対策有 = MyBase.Columns("低所得者対策有")
            Me.column低所得者対策無 = MyBase.Columns("低所得者対策無")
            Me.column前月までの短期入所利用日数 = MyBase.Columns("前月までの短期入所利用日数")
            Me.column日付 = MyBase.Columns("日付")
            Me.column公費日数の割合1 = MyBase.Columns("公費日数の割合1")
            Me.column公費日数の割合2 = MyBase.Columns("公費日数の割合2")
            Me.column公費日数の割合3 = MyBase.Columns("公費日数の割合3")
            Me.column介護の種類 = MyBase.Columns("介護の種類")
            Me.column表示 = MyBase.Columns("表示")
            Me.column認定 = MyBase.Columns("認定")
            Me.column変更後認定 = MyBase.Columns("変更後認定")
            Me.column給付 = MyBase.Columns("給付")
            Me.column軽減率 = MyBase.Columns("軽減率")
            Me.column利用者負担段階 = MyBase.Columns("利用者負担段階")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column公費負担者番号1 = New Global.System.Data.DataColumn("公費負担者番号1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号1)
            Me.column公費負担者番号2 = New Global.System.Data.DataColumn("公費負担者番号2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号2)
            Me.column公費負担者番号3 = New Global.System.Data.DataColumn("公費負担者番号3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号3)
            Me.column公費受給者番号1 = New Global.System.Data.DataColumn("公費受給者番号1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号1)
            Me.column公費受給者番号2 = New Global.System.Data.DataColumn("公費受給者番号2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号2)
            Me.column公費受給者番号3 = New Global.System.Data.DataColumn("公費受給者番号3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号3)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column保険者名 = New Global.System.Data.DataColumn("保険者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者名)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.columnよみ = New Global.System.Data.DataColumn("よみ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnよみ)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号)
            Me.column住所 = New Global.System.Data.DataColumn("住所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所)
            Me.column連絡先TEL = New Global.System.Data.DataColumn("連絡先TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column連絡先TEL)
            Me.column連絡先FAX = New Global.System.Data.DataColumn("連絡先FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column連絡先FAX)
            Me.column介護区分 = New Global.System.Data.DataColumn("介護区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護区分)
            Me.column変更後介護区分 = New Global.System.Data.DataColumn("変更後介護区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変更後介護区分)
            Me.column介護区分変更日 = New Global.System.Data.DataColumn("介護区分変更日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護区分変更日)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了)
            Me.column担当者名 = New Global.System.Data.DataColumn("担当者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当者名)
            Me.columnメールアドレス = New Global.System.Data.DataColumn("メールアドレス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス)
            Me.column居宅サービス計画作成依頼届出月日 = New Global.System.Data.DataColumn("居宅サービス計画作成依頼届出月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成依頼届出月日)
            Me.column介護支援事業所 = New Global.System.Data.DataColumn("介護支援事業所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護支援事業所)
            Me.column介護支援事業所番号 = New Global.System.Data.DataColumn("介護支援事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護支援事業所番号)
            Me.column介護支援事業所郵便番号 = New Global.System.Data.DataColumn("介護支援事業所郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護支援事業所郵便番号)
            Me.column介護支援事業所所在地 = New Global.System.Data.DataColumn("介護支援事業所所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護支援事業所所在地)
            Me.column介護支援事業所連絡先 = New Global.System.Data.DataColumn("介護支援事業所連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護支援事業所連絡先)
            Me.column居宅サービス計画 = New Global.System.Data.DataColumn("居宅サービス計画", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画)
            Me.column受給開始日 = New Global.System.Data.DataColumn("受給開始日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給開始日)
            Me.column受給中止日 = New Global.System.Data.DataColumn("受給中止日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給中止日)
            Me.column非該当 = New Global.System.Data.DataColumn("非該当", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column非該当)
            Me.column介護保険施設 = New Global.System.Data.DataColumn("介護保険施設", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護保険施設)
            Me.column医療機関入院 = New Global.System.Data.DataColumn("医療機関入院", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column医療機関入院)
            Me.column死亡 = New Global.System.Data.DataColumn("死亡", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column死亡)
            Me.columnその他 = New Global.System.Data.DataColumn("その他", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnその他)
            Me.column介護老人福祉施設入所 = New Global.System.Data.DataColumn("介護老人福祉施設入所", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設入所)
            Me.column介護老人保健施設入所 = New Global.System.Data.DataColumn("介護老人保健施設入所", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保健施設入所)
            Me.column介護療養型医療施設入院 = New Global.System.Data.DataColumn("介護療養型医療施設入院", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設入院)
            Me.column入所年月日 = New Global.System.Data.DataColumn("入所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所年月日)
            Me.column退所年月日 = New Global.System.Data.DataColumn("退所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所年月日)
            Me.column外泊日数 = New Global.System.Data.DataColumn("外泊日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外泊日数)
            Me.column主傷病 = New Global.System.Data.DataColumn("主傷病", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column主傷病)
            Me.column入所前の状況 = New Global.System.Data.DataColumn("入所前の状況", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所前の状況)
            Me.column退所後の状況 = New Global.System.Data.DataColumn("退所後の状況", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所後の状況)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費給付 = New Global.System.Data.DataColumn("公費給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費給付)
            Me.column低所得者対策有 = New Global.System.Data.DataColumn("低所得者対策有", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column低所得者対策有)
            Me.column低所得者対策無 = New Global.System.Data.DataColumn("低所得者対策無", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column低所得者対策無)
            Me.column前月までの短期入所利用日数 = New Global.System.Data.DataColumn("前月までの短期入所利用日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column前月までの短期入所利用日数)
            Me.column日付 = New Global.System.Data.DataColumn("日付", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付)
            Me.column公費日数の割合1 = New Global.System.Data.DataColumn("公費日数の割合1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数の割合1)
            Me.column公費日数の割合2 = New Global.System.Data.DataColumn("公費日数の割合2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数の割合2)
            Me.column公費日数の割合3 = New Global.System.Data.DataColumn("公費日数の割合3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数の割合3)
            Me.column介護の種類 = New Global.System.Data.DataColumn("介護の種類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護の種類)
            Me.column表示 = New Global.System.Data.DataColumn("表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column表示)
            Me.column認定 = New Global.System.Data.DataColumn("認定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定)
            Me.column変更後認定 = New Global.System.Data.DataColumn("変更後認定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変更後認定)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column軽減率 = New Global.System.Data.DataColumn("軽減率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column軽減率)
            Me.column利用者負担段階 = New Global.System.Data.DataColumn("利用者負担段階", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担段階)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column整理番号}, false))
            Me.column保険者番号.MaxLength = 50
            Me.column保険者名.MaxLength = 50
            Me.column被保険者番号.MaxLength = 50
            Me.column整理番号.Unique = true
            Me.column氏名.MaxLength = 50
            Me.columnよみ.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column住所.MaxLength = 50
            Me.column連絡先TEL.MaxLength = 50
            Me.column連絡先FAX.MaxLength = 50
            Me.column介護区分.MaxLength = 50
            Me.column変更後介護区分.MaxLength = 50
            Me.column介護区分変更日.MaxLength = 50
            Me.column認定有効期間開始.MaxLength = 50
            Me.column認定有効期間終了.MaxLength = 50
            Me.column担当者名.MaxLength = 50
            Me.columnメールアドレス.MaxLength = 50
            Me.column居宅サービス計画作成依頼届出月日.MaxLength = 50
            Me.column介護支援事業所.MaxLength = 50
            Me.column介護支援事業所番号.MaxLength = 50
            Me.column介護支援事業所郵便番号.MaxLength = 50
            Me.column介護支援事業所所在地.MaxLength = 50
            Me.column介護支援事業所連絡先.MaxLength = 50
            Me.column受給開始日.MaxLength = 50
            Me.column受給中止日.MaxLength = 50
            Me.column入所年月日.MaxLength = 255
            Me.column退所年月日.MaxLength = 255
            Me.column主傷病.MaxLength = 255
            Me.column前月までの短期入所利用日数.MaxLength = 50
            Me.column介護の種類.MaxLength = 50
            Me.column認定.MaxLength = 50
            Me.column変更後認定.MaxLength = 50
            Me.column利用者負担段階.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New共通項目Row() As 共通項目Row
            Return CType(Me.NewRow,共通項目Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 共通項目Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(共通項目Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 共通項目RowChanged(Me, New 共通項目RowChangeEvent(CType(e.Row,共通項目Row), e.Action))
        End Sub
        
    End Class
    
End Class
