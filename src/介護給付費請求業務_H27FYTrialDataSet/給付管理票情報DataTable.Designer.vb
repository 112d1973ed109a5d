Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 給付管理票情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 給付管理票情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 対象年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column対象年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付管理票情報作成区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column給付管理票情報作成区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付管理表作成年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付管理表作成年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付管理票種別区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column給付管理票種別区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付管理票明細行番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付管理票明細行番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者生年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者生年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column性別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間_開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間_開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間_終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅_介護予防_総合事業支給限度額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅_介護予防_総合事業支給限度額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画作成区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画作成区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _指定_基準該当_地域密着型サービス_総合事業識別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column指定_基準該当_地域密着型サービス_総合事業識別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _給付計画単位数_日数Column() As Global.System.Data.DataColumn
            Get
                Return Me._column給付計画単位数_日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理期間における前月までの給付計画日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理期間における前月までの給付計画日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 指定サービス分小計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column指定サービス分小計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基準該当サービス分小計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基準該当サービス分小計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _給付計画合計単位数_日数Column() As Global.System.Data.DataColumn
            Get
                Return Me._column給付計画合計単位数_日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 委託先の居宅介護支援事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column委託先の居宅介護支援事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 委託先の担当介護支援専門員番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column委託先の担当介護支援専門員番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 給付管理票情報Row
            Get
                Return CType(Me.Rows(index),給付管理票情報Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add給付管理票情報Row(ByVal row As 給付管理票情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add給付管理票情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal 対象年月 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 給付管理票情報作成区分コード As String,  _
                    ByVal 給付管理表作成年月日 As String,  _
                    ByVal 給付管理票種別区分コード As String,  _
                    ByVal 給付管理票明細行番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 被保険者生年月日 As String,  _
                    ByVal 性別コード As String,  _
                    ByVal 要介護状態区分コード As String,  _
                    ByVal 限度額適用期間_開始 As String,  _
                    ByVal 限度額適用期間_終了 As String,  _
                    ByVal 居宅_介護予防_総合事業支給限度額 As String,  _
                    ByVal 居宅サービス計画作成区分コード As String,  _
                    ByVal サービス事業所番号 As String,  _
                    ByVal _指定_基準該当_地域密着型サービス_総合事業識別コード As String,  _
                    ByVal サービス種類コード As String,  _
                    ByVal _給付計画単位数_日数 As String,  _
                    ByVal 限度額管理期間における前月までの給付計画日数 As String,  _
                    ByVal 指定サービス分小計 As String,  _
                    ByVal 基準該当サービス分小計 As String,  _
                    ByVal _給付計画合計単位数_日数 As String,  _
                    ByVal 担当介護支援専門員番号 As String,  _
                    ByVal 委託先の居宅介護支援事業所番号 As String,  _
                    ByVal 委託先の担当介護支援専門員番号 As String) As 給付管理票情報Row
            Dim row給付管理票情報Row As 給付管理票情報Row = CType(Me.NewRow,給付管理票情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, 対象年月, 証記載保険者番号, 事業所番号, 給付管理票情報作成区分コード, 給付管理表作成年月日, 給付管理票種別区分コード, 給付管理票明細行番号, 被保険者番号, 被保険者生年月日, 性別コード, 要介護状態区分コード, 限度額適用期間_開始, 限度額適用期間_終了, 居宅_介護予防_総合事業支給限度額, 居宅サービス計画作成区分コード, サービス事業所番号, _指定_基準該当_地域密着型サービス_総合事業識別コード, サービス種類コード, _給付計画単位数_日数, 限度額管理期間における前月までの給付計画日数, 指定サービス分小計, 基準該当サービス分小計, _給付計画合計単位数_日数, 担当介護支援専門員番号, 委託先の居宅介護支援事業所番号, 委託先の担当介護支援専門員番号}
            row給付管理票情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row給付管理票情報Row)
            Return row給付管理票情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 給付管理票情報DataTable = CType(MyBase.Clone,給付管理票情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 給付管理票情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.column対象年月 = MyBase.Columns("対象年月")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column給付管理票情報作成区分コード = MyBase.Columns("給付管理票情報作成区分コード")
            Me.column給付管理表作成年月日 = MyBase.Columns("給付管理表作成年月日")
            Me.column給付管理票種別区分コード = MyBase.Columns("給付管理票種別区分コード")
            Me.column給付管理票明細行番号 = MyBase.Columns("給付管理票明細行番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column被保険者生年月日 = MyBase.Columns("被保険者生年月日")
            Me.column性別コード = MyBase.Columns("性別コード")
            Me.column要介護状態区分コード = MyBase.Columns("要介護状態区分コード")
            Me.column限度額適用期間_開始 = MyBase.Columns("限度額適用期間_開始")
            Me.column限度額適用期間_終了 = MyBase.Columns("限度額適用期間_終了")
            Me.column居宅_介護予防_総合事業支給限度額 = MyBase.Columns("居宅_介護予防_総合事業支給限度額")
            Me.column居宅サービス計画作成区分コード = MyBase.Columns("居宅サービス計画作成区分コード")
            Me.columnサービス事業所番号 = MyBase.Columns("サービス事業所番号")
            Me._column指定_基準該当_地域密着型サービス_総合事業識別コード = MyBase.Columns("指定／基準該当／地域密着型サービス／総合事業識別コード")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
            Me._column給付計画単位数_日数 = MyBase.Columns("給付計画単位数／日数")
            Me.column限度額管理期間における前月までの給付計画日数 = MyBase.Columns("限度額管理期間における前月までの給付計画日数")
            Me.column指定サービス分小計 = MyBase.Columns("指定サービス分小計")
            Me.column基準該当サービス分小計 = MyBase.Columns("基準該当サービス分小計")
            Me._column給付計画合計単位数_日数 = MyBase.Columns("給付計画合計単位数／日数")
            Me.column担当介護支援専門員番号 = MyBase.Columns("担当介護支援専門員番号")
            Me.column委託先の居宅介護支援事業所番号 = MyBase.Columns("委託先の居宅介護支援事業所番号")
            Me.column委託先の担当介護支援専門員番号 = MyBase.Columns("委託先の担当介護支援専門員番号")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.column対象年月 = New Global.System.Data.DataColumn("対象年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column対象年月)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column給付管理票情報作成区分コード = New Global.System.Data.DataColumn("給付管理票情報作成区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付管理票情報作成区分コード)
            Me.column給付管理表作成年月日 = New Global.System.Data.DataColumn("給付管理表作成年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付管理表作成年月日)
            Me.column給付管理票種別区分コード = New Global.System.Data.DataColumn("給付管理票種別区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付管理票種別区分コード)
            Me.column給付管理票明細行番号 = New Global.System.Data.DataColumn("給付管理票明細行番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付管理票明細行番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column被保険者生年月日 = New Global.System.Data.DataColumn("被保険者生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者生年月日)
            Me.column性別コード = New Global.System.Data.DataColumn("性別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別コード)
            Me.column要介護状態区分コード = New Global.System.Data.DataColumn("要介護状態区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分コード)
            Me.column限度額適用期間_開始 = New Global.System.Data.DataColumn("限度額適用期間_開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額適用期間_開始)
            Me.column限度額適用期間_終了 = New Global.System.Data.DataColumn("限度額適用期間_終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額適用期間_終了)
            Me.column居宅_介護予防_総合事業支給限度額 = New Global.System.Data.DataColumn("居宅_介護予防_総合事業支給限度額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅_介護予防_総合事業支給限度額)
            Me.column居宅サービス計画作成区分コード = New Global.System.Data.DataColumn("居宅サービス計画作成区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成区分コード)
            Me.columnサービス事業所番号 = New Global.System.Data.DataColumn("サービス事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス事業所番号)
            Me._column指定_基準該当_地域密着型サービス_総合事業識別コード = New Global.System.Data.DataColumn("指定／基準該当／地域密着型サービス／総合事業識別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column指定_基準該当_地域密着型サービス_総合事業識別コード.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column指定_基準該当_地域密着型サービス_総合事業識別コード")
            Me._column指定_基準該当_地域密着型サービス_総合事業識別コード.ExtendedProperties.Add("Generator_UserColumnName", "指定／基準該当／地域密着型サービス／総合事業識別コード")
            MyBase.Columns.Add(Me._column指定_基準該当_地域密着型サービス_総合事業識別コード)
            Me.columnサービス種類コード = New Global.System.Data.DataColumn("サービス種類コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類コード)
            Me._column給付計画単位数_日数 = New Global.System.Data.DataColumn("給付計画単位数／日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column給付計画単位数_日数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column給付計画単位数_日数")
            Me._column給付計画単位数_日数.ExtendedProperties.Add("Generator_UserColumnName", "給付計画単位数／日数")
            MyBase.Columns.Add(Me._column給付計画単位数_日数)
            Me.column限度額管理期間における前月までの給付計画日数 = New Global.System.Data.DataColumn("限度額管理期間における前月までの給付計画日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理期間における前月までの給付計画日数)
            Me.column指定サービス分小計 = New Global.System.Data.DataColumn("指定サービス分小計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column指定サービス分小計)
            Me.column基準該当サービス分小計 = New Global.System.Data.DataColumn("基準該当サービス分小計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column基準該当サービス分小計)
            Me._column給付計画合計単位数_日数 = New Global.System.Data.DataColumn("給付計画合計単位数／日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column給付計画合計単位数_日数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column給付計画合計単位数_日数")
            Me._column給付計画合計単位数_日数.ExtendedProperties.Add("Generator_UserColumnName", "給付計画合計単位数／日数")
            MyBase.Columns.Add(Me._column給付計画合計単位数_日数)
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号)
            Me.column委託先の居宅介護支援事業所番号 = New Global.System.Data.DataColumn("委託先の居宅介護支援事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column委託先の居宅介護支援事業所番号)
            Me.column委託先の担当介護支援専門員番号 = New Global.System.Data.DataColumn("委託先の担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column委託先の担当介護支援専門員番号)
            Me.column交換情報識別番号.MaxLength = 4
            Me.column対象年月.MaxLength = 6
            Me.column証記載保険者番号.MaxLength = 8
            Me.column事業所番号.MaxLength = 10
            Me.column給付管理票情報作成区分コード.MaxLength = 1
            Me.column給付管理表作成年月日.MaxLength = 8
            Me.column給付管理票種別区分コード.MaxLength = 1
            Me.column給付管理票明細行番号.MaxLength = 2
            Me.column被保険者番号.MaxLength = 10
            Me.column被保険者生年月日.MaxLength = 8
            Me.column性別コード.MaxLength = 1
            Me.column要介護状態区分コード.MaxLength = 2
            Me.column限度額適用期間_開始.MaxLength = 6
            Me.column限度額適用期間_終了.MaxLength = 6
            Me.column居宅_介護予防_総合事業支給限度額.MaxLength = 6
            Me.column居宅サービス計画作成区分コード.MaxLength = 1
            Me.columnサービス事業所番号.MaxLength = 10
            Me._column指定_基準該当_地域密着型サービス_総合事業識別コード.MaxLength = 1
            Me.columnサービス種類コード.MaxLength = 2
            Me._column給付計画単位数_日数.MaxLength = 6
            Me.column限度額管理期間における前月までの給付計画日数.MaxLength = 3
            Me.column指定サービス分小計.MaxLength = 6
            Me.column基準該当サービス分小計.MaxLength = 6
            Me._column給付計画合計単位数_日数.MaxLength = 6
            Me.column担当介護支援専門員番号.MaxLength = 8
            Me.column委託先の居宅介護支援事業所番号.MaxLength = 10
            Me.column委託先の担当介護支援専門員番号.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New給付管理票情報Row() As 給付管理票情報Row
            Return CType(Me.NewRow,給付管理票情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 給付管理票情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(給付管理票情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 給付管理票情報RowChanged(Me, New 給付管理票情報RowChangeEvent(CType(e.Row,給付管理票情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 給付管理票情報RowChanging(Me, New 給付管理票情報RowChangeEvent(CType(e.Row,給付管理票情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 給付管理票情報RowDeleted(Me, New 給付管理票情報RowChangeEvent(CType(e.Row,給付管理票情報Row), e.Action))
        End Sub
        
    End Class
    
End Class
