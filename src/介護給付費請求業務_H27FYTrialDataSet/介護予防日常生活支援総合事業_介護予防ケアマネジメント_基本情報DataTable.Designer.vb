Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報RowDeleted As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row(ByVal 交換情報識別番号 As String, ByVal レコード種別コード As String, ByVal サービス提供年月 As String, ByVal 事業所番号 As String, ByVal 証記載保険所番号 As String, ByVal 被保険者番号 As String, ByVal 公費1負担者番号 As String, ByVal 公費1受給者番号 As String, ByVal 公費2負担者番号 As String, ByVal 公費2受給者番号 As String, ByVal 公費3負担者番号 As String, ByVal 公費3受給者番号 As String, ByVal 生年月日 As String, ByVal 性別コード As String, ByVal 要介護状態区分コード As String, ByVal 級措置入所者特例コード As String, ByVal 認定有効期間_開始 As String, ByVal 認定有効期間_終了 As String, ByVal 居宅サービス計画作成区分コード As String, ByVal 居宅サービス計画事業所番号_居宅介護支援事業所 As String, ByVal 開始年月日 As String, ByVal 中止年月日 As String, ByVal _中止理由_入所前の状況コード As String, ByVal 入所_院年月日 As String, ByVal 退所_院年月日 As String, ByVal 入所_院実日数 As String, ByVal 外泊日数 As String, ByVal 退所_院後の状態コード As String, ByVal 保険給付率 As String, ByVal 公費1給付率 As String, ByVal 公費2給付率 As String, ByVal 公費3給付率 As String, ByVal 合計情報事業サービス単位数 As String, ByVal 合計情報事業請求額 As String, ByVal 合計情報事業利用者負担額 As String, ByVal 合計情報事業緊急時施設療養費請求額 As String, ByVal 合計情報事業特定診療費請求額 As String, ByVal 合計情報事業特定入所者介護サービス費等請求額 As String, ByVal 合計情報公費1サービス単位数 As String, ByVal 合計情報公費1請求額 As String, ByVal 合計情報公費1本人負担額 As String, ByVal 合計情報公費1緊急時施設療養費請求額 As String, ByVal 合計情報公費1特定診療費請求額 As String, ByVal 合計情報公費1特定入所者介護サービス費等請求額 As String, ByVal 合計情報公費2サービス単位数 As String, ByVal 合計情報公費2請求額 As String, ByVal 合計情報公費2本人負担額 As String, ByVal 合計情報公費2緊急時施設療養費請求額 As String, ByVal 合計情報公費2特定診療費請求額 As String, ByVal 合計情報公費2特定入所者介護サービス費等請求額 As String, ByVal 合計情報公費3サービス単位数 As String, ByVal 合計情報公費3請求額 As String, ByVal 合計情報公費3本人負担額 As String, ByVal 合計情報公費3緊急時施設療養費請求額 As String, ByVal 合計情報公費3特定診療費請求額 As String, ByVal 合計情報公費3特定入所者介護サービス費等請求額 As String) As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
            Dim row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row = CType(Me.NewRow,介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険所番号, 被保険者番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 生年月日, 性別コード, 要介護状態区分コード, 級措置入所者特例コード, 認定有効期間_開始, 認定有効期間_終了, 居宅サービス計画作成区分コード, 居宅サービス計画事業所番号_居宅介護支援事業所, 開始年月日, 中止年月日, _中止理由_入所前の状況コード, 入所_院年月日, 退所_院年月日, 入所_院実日数, 外泊日数, 退所_院後の状態コード, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 合計情報事業サービス単位数, 合計情報事業請求額, 合計情報事業利用者負担額, 合計情報事業緊急時施設療養費請求額, 合計情報事業特定診療費請求額, 合計情報事業特定入所者介護サービス費等請求額, 合計情報公費1サービス単位数, 合計情報公費1請求額, 合計情報公費1本人負担額, 合計情報公費1緊急時施設療養費請求額, 合計情報公費1特定診療費請求額, 合計情報公費1特定入所者介護サービス費等請求額, 合計情報公費2サービス単位数, 合計情報公費2請求額, 合計情報公費2本人負担額, 合計情報公費2緊急時施設療養費請求額, 合計情報公費2特定診療費請求額, 合計情報公費2特定入所者介護サービス費等請求額, 合計情報公費3サービス単位数, 合計情報公費3請求額, 合計情報公費3本人負担額, 合計情報公費3緊急時施設療養費請求額, 合計情報公費3特定診療費請求額, 合計情報公費3特定入所者介護サービス費等請求額}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable = CType(MyBase.Clone,介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険所番号 = MyBase.Columns("証記載保険所番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別コード = MyBase.Columns("性別コード")
            Me.column要介護状態区分コード = MyBase.Columns("要介護状態区分コード")
            Me.column級措置入所者特例コード = MyBase.Columns("級措置入所者特例コード")
            Me.column認定有効期間_開始 = MyBase.Columns("認定有効期間_開始")
            Me.column認定有効期間_終了 = MyBase.Columns("認定有効期間_終了")
            Me.column居宅サービス計画作成区分コード = MyBase.Columns("居宅サービス計画作成区分コード")
            Me.column居宅サービス計画事業所番号_居宅介護支援事業所 = MyBase.Columns("居宅サービス計画事業所番号_居宅介護支援事業所")
            Me.column開始年月日 = MyBase.Columns("開始年月日")
            Me.column中止年月日 = MyBase.Columns("中止年月日")
            Me._column中止理由_入所前の状況コード = MyBase.Columns("中止理由・入所前の状況コード")
            Me.column入所_院年月日 = MyBase.Columns("入所_院年月日")
            Me.column退所_院年月日 = MyBase.Columns("退所_院年月日")
            Me.column入所_院実日数 = MyBase.Columns("入所_院実日数")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column退所_院後の状態コード = MyBase.Columns("退所_院後の状態コード")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column合計情報事業サービス単位数 = MyBase.Columns("合計情報事業サービス単位数")
            Me.column合計情報事業請求額 = MyBase.Columns("合計情報事業請求額")
            Me.column合計情報事業利用者負担額 = MyBase.Columns("合計情報事業利用者負担額")
            Me.column合計情報事業緊急時施設療養費請求額 = MyBase.Columns("合計情報事業緊急時施設療養費請求額")
            Me.column合計情報事業特定診療費請求額 = MyBase.Columns("合計情報事業特定診療費請求額")
            Me.column合計情報事業特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報事業特定入所者介護サービス費等請求額")
            Me.column合計情報公費1サービス単位数 = MyBase.Columns("合計情報公費1サービス単位数")
            Me.column合計情報公費1請求額 = MyBase.Columns("合計情報公費1請求額")
            Me.column合計情報公費1本人負担額 = MyBase.Columns("合計情報公費1本人負担額")
            Me.column合計情報公費1緊急時施設療養費請求額 = MyBase.Columns("合計情報公費1緊急時施設療養費請求額")
            Me.column合計情報公費1特定診療費請求額 = MyBase.Columns("合計情報公費1特定診療費請求額")
            Me.column合計情報公費1特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費1特定入所者介護サービス費等請求額")
            Me.column合計情報公費2サービス単位数 = MyBase.Columns("合計情報公費2サービス単位数")
            Me.column合計情報公費2請求額 = MyBase.Columns("合計情報公費2請求額")
            Me.column合計情報公費2本人負担額 = MyBase.Columns("合計情報公費2本人負担額")
            Me.column合計情報公費2緊急時施設療養費請求額 = MyBase.Columns("合計情報公費2緊急時施設療養費請求額")
            Me.column合計情報公費2特定診療費請求額 = MyBase.Columns("合計情報公費2特定診療費請求額")
            Me.column合計情報公費2特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費2特定入所者介護サービス費等請求額")
            Me.column合計情報公費3サービス単位数 = MyBase.Columns("合計情報公費3サービス単位数")
            Me.column合計情報公費3請求額 = MyBase.Columns("合計情報公費3請求額")
            Me.column合計情報公費3本人負担額 = MyBase.Columns("合計情報公費3本人負担額")
            Me.column合計情報公費3緊急時施設療養費請求額 = MyBase.Columns("合計情報公費3緊急時施設療養費請求額")
            Me.column合計情報公費3特定診療費請求額 = MyBase.Columns("合計情報公費3特定診療費請求額")
            Me.column合計情報公費3特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費3特定入所者介護サービス費等請求額")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険所番号 = New Global.System.Data.DataColumn("証記載保険所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険所番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費1受給者番号 = New Global.System.Data.DataColumn("公費1受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1受給者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費2受給者番号 = New Global.System.Data.DataColumn("公費2受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2受給者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column公費3受給者番号 = New Global.System.Data.DataColumn("公費3受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3受給者番号)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別コード = New Global.System.Data.DataColumn("性別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別コード)
            Me.column要介護状態区分コード = New Global.System.Data.DataColumn("要介護状態区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分コード)
            Me.column級措置入所者特例コード = New Global.System.Data.DataColumn("級措置入所者特例コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column級措置入所者特例コード)
            Me.column認定有効期間_開始 = New Global.System.Data.DataColumn("認定有効期間_開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間_開始)
            Me.column認定有効期間_終了 = New Global.System.Data.DataColumn("認定有効期間_終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間_終了)
            Me.column居宅サービス計画作成区分コード = New Global.System.Data.DataColumn("居宅サービス計画作成区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成区分コード)
            Me.column居宅サービス計画事業所番号_居宅介護支援事業所 = New Global.System.Data.DataColumn("居宅サービス計画事業所番号_居宅介護支援事業所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画事業所番号_居宅介護支援事業所)
            Me.column開始年月日 = New Global.System.Data.DataColumn("開始年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column開始年月日)
            Me.column中止年月日 = New Global.System.Data.DataColumn("中止年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中止年月日)
            Me._column中止理由_入所前の状況コード = New Global.System.Data.DataColumn("中止理由・入所前の状況コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column中止理由_入所前の状況コード.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column中止理由_入所前の状況コード")
            Me._column中止理由_入所前の状況コード.ExtendedProperties.Add("Generator_UserColumnName", "中止理由・入所前の状況コード")
            MyBase.Columns.Add(Me._column中止理由_入所前の状況コード)
            Me.column入所_院年月日 = New Global.System.Data.DataColumn("入所_院年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所_院年月日)
            Me.column退所_院年月日 = New Global.System.Data.DataColumn("退所_院年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所_院年月日)
            Me.column入所_院実日数 = New Global.System.Data.DataColumn("入所_院実日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所_院実日数)
            Me.column外泊日数 = New Global.System.Data.DataColumn("外泊日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外泊日数)
            Me.column退所_院後の状態コード = New Global.System.Data.DataColumn("退所_院後の状態コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所_院後の状態コード)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費1給付率 = New Global.System.Data.DataColumn("公費1給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1給付率)
            Me.column公費2給付率 = New Global.System.Data.DataColumn("公費2給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2給付率)
            Me.column公費3給付率 = New Global.System.Data.DataColumn("公費3給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3給付率)
            Me.column合計情報事業サービス単位数 = New Global.System.Data.DataColumn("合計情報事業サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業サービス単位数)
            Me.column合計情報事業請求額 = New Global.System.Data.DataColumn("合計情報事業請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業請求額)
            Me.column合計情報事業利用者負担額 = New Global.System.Data.DataColumn("合計情報事業利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業利用者負担額)
            Me.column合計情報事業緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報事業緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業緊急時施設療養費請求額)
            Me.column合計情報事業特定診療費請求額 = New Global.System.Data.DataColumn("合計情報事業特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業特定診療費請求額)
            Me.column合計情報事業特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報事業特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報事業特定入所者介護サービス費等請求額)
            Me.column合計情報公費1サービス単位数 = New Global.System.Data.DataColumn("合計情報公費1サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1サービス単位数)
            Me.column合計情報公費1請求額 = New Global.System.Data.DataColumn("合計情報公費1請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1請求額)
            Me.column合計情報公費1本人負担額 = New Global.System.Data.DataColumn("合計情報公費1本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1本人負担額)
            Me.column合計情報公費1緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費1緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1緊急時施設療養費請求額)
            Me.column合計情報公費1特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費1特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1特定診療費請求額)
            Me.column合計情報公費1特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費1特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1特定入所者介護サービス費等請求額)
            Me.column合計情報公費2サービス単位数 = New Global.System.Data.DataColumn("合計情報公費2サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2サービス単位数)
            Me.column合計情報公費2請求額 = New Global.System.Data.DataColumn("合計情報公費2請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2請求額)
            Me.column合計情報公費2本人負担額 = New Global.System.Data.DataColumn("合計情報公費2本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2本人負担額)
            Me.column合計情報公費2緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費2緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2緊急時施設療養費請求額)
            Me.column合計情報公費2特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費2特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2特定診療費請求額)
            Me.column合計情報公費2特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費2特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2特定入所者介護サービス費等請求額)
            Me.column合計情報公費3サービス単位数 = New Global.System.Data.DataColumn("合計情報公費3サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3サービス単位数)
            Me.column合計情報公費3請求額 = New Global.System.Data.DataColumn("合計情報公費3請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3請求額)
            Me.column合計情報公費3本人負担額 = New Global.System.Data.DataColumn("合計情報公費3本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3本人負担額)
            Me.column合計情報公費3緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費3緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3緊急時施設療養費請求額)
            Me.column合計情報公費3特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費3特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3特定診療費請求額)
            Me.column合計情報公費3特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費3特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3特定入所者介護サービス費等請求額)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険所番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column公費1負担者番号.MaxLength = 8
            Me.column公費1受給者番号.MaxLength = 7
            Me.column公費2負担者番号.MaxLength = 8
            Me.column公費2受給者番号.MaxLength = 7
            Me.column公費3負担者番号.MaxLength = 8
            Me.column公費3受給者番号.MaxLength = 7
            Me.column生年月日.MaxLength = 8
            Me.column性別コード.MaxLength = 1
            Me.column要介護状態区分コード.MaxLength = 2
            Me.column級措置入所者特例コード.MaxLength = 1
            Me.column認定有効期間_開始.MaxLength = 8
            Me.column認定有効期間_終了.MaxLength = 8
            Me.column居宅サービス計画作成区分コード.MaxLength = 1
            Me.column居宅サービス計画事業所番号_居宅介護支援事業所.MaxLength = 10
            Me.column開始年月日.MaxLength = 8
            Me.column中止年月日.MaxLength = 8
            Me._column中止理由_入所前の状況コード.MaxLength = 1
            Me.column入所_院年月日.MaxLength = 8
            Me.column退所_院年月日.MaxLength = 8
            Me.column入所_院実日数.MaxLength = 2
            Me.column外泊日数.MaxLength = 2
            Me.column退所_院後の状態コード.MaxLength = 1
            Me.column保険給付率.MaxLength = 3
            Me.column公費1給付率.MaxLength = 3
            Me.column公費2給付率.MaxLength = 3
            Me.column公費3給付率.MaxLength = 3
            Me.column合計情報事業サービス単位数.MaxLength = 8
            Me.column合計情報事業請求額.MaxLength = 9
            Me.column合計情報事業利用者負担額.MaxLength = 8
            Me.column合計情報事業緊急時施設療養費請求額.MaxLength = 9
            Me.column合計情報事業特定診療費請求額.MaxLength = 9
            Me.column合計情報事業特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費1サービス単位数.MaxLength = 8
            Me.column合計情報公費1請求額.MaxLength = 8
            Me.column合計情報公費1本人負担額.MaxLength = 8
            Me.column合計情報公費1緊急時施設療養費請求額.MaxLength = 8
            Me.column合計情報公費1特定診療費請求額.MaxLength = 9
            Me.column合計情報公費1特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費2サービス単位数.MaxLength = 8
            Me.column合計情報公費2請求額.MaxLength = 8
            Me.column合計情報公費2本人負担額.MaxLength = 8
            Me.column合計情報公費2緊急時施設療養費請求額.MaxLength = 8
            Me.column合計情報公費2特定診療費請求額.MaxLength = 8
            Me.column合計情報公費2特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費3サービス単位数.MaxLength = 8
            Me.column合計情報公費3請求額.MaxLength = 8
            Me.column合計情報公費3本人負担額.MaxLength = 8
            Me.column合計情報公費3緊急時施設療養費請求額.MaxLength = 8
            Me.column合計情報公費3特定診療費請求額.MaxLength = 9
            Me.column合計情報公費3特定入所者介護サービス費等請求額.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
            Return CType(Me.NewRow,介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row)
        End Function
        
    End Class
    
End Class
