Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        Private columnサービス実日数 As Global.System.Data.DataColumn
        
        Private column計画単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数 As Global.System.Data.DataColumn
        
        Private column短期入所計画日数 As Global.System.Data.DataColumn
        
        Private column短期入所実日数 As Global.System.Data.DataColumn
        
        Private column保険単位数合計 As Global.System.Data.DataColumn
        
        Private column保険単位数単価 As Global.System.Data.DataColumn
        
        Private column保険請求額 As Global.System.Data.DataColumn
        
        Private column保険利用者負担額 As Global.System.Data.DataColumn
        
        Private column公費1単位数合計 As Global.System.Data.DataColumn
        
        Private column公費1請求額 As Global.System.Data.DataColumn
        
        Private column公費1本人負担額 As Global.System.Data.DataColumn
        
        Private column公費2単位数合計 As Global.System.Data.DataColumn
        
        Private column公費2請求額 As Global.System.Data.DataColumn
        
        Private column公費2本人負担額 As Global.System.Data.DataColumn
        
        Private column公費3単位数合計 As Global.System.Data.DataColumn
        
        Private column公費3請求額 As Global.System.Data.DataColumn
        
        Private column公費3本人負担額 As Global.System.Data.DataColumn
        
        Private column保険分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column保険分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column保険分出来高医療費利用者負担額 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費1分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費2分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費単位数合計 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費請求額 As Global.System.Data.DataColumn
        
        Private column公費3分出来高医療費本人負担額 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChanged As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowDeleting As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowDeleted As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal サービス種類コード As String,  _
                    ByVal サービス実日数 As String,  _
                    ByVal 計画単位数 As String,  _
                    ByVal 限度額管理対象単位数 As String,  _
                    ByVal 限度額管理対象外単位数 As String,  _
                    ByVal 短期入所計画日数 As String,  _
                    ByVal 短期入所実日数 As String,  _
                    ByVal 保険単位数合計 As String,  _
                    ByVal 保険単位数単価 As String,  _
                    ByVal 保険請求額 As String,  _
                    ByVal 保険利用者負担額 As String,  _
                    ByVal 公費1単位数合計 As String,  _
                    ByVal 公費1請求額 As String,  _
                    ByVal 公費1本人負担額 As String,  _
                    ByVal 公費2単位数合計 As String,  _
                    ByVal 公費2請求額 As String,  _
                    ByVal 公費2本人負担額 As String,  _
                    ByVal 公費3単位数合計 As String,  _
                    ByVal 公費3請求額 As String,  _
                    ByVal 公費3本人負担額 As String,  _
                    ByVal 保険分出来高医療費単位数合計 As String,  _
                    ByVal 保険分出来高医療費請求額 As String,  _
                    ByVal 保険分出来高医療費利用者負担額 As String,  _
                    ByVal 公費1分出来高医療費単位数合計 As String,  _
                    ByVal 公費1分出来高医療費請求額 As String,  _
                    ByVal 公費1分出来高医療費本人負担額 As String,  _
                    ByVal 公費2分出来高医療費単位数合計 As String,  _
                    ByVal 公費2分出来高医療費請求額 As String,  _
                    ByVal 公費2分出来高医療費本人負担額 As String,  _
                    ByVal 公費3分出来高医療費単位数合計 As String,  _
                    ByVal 公費3分出来高医療費請求額 As String,  _
                    ByVal 公費3分出来高医療費本人負担額 As String) As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
            Dim row介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row = CType(Me.NewRow,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, サービス種類コード, サービス実日数, 計画単位数, 限度額管理対象単位数, 限度額管理対象外単位数, 短期入所計画日数, 短期入所実日数, 保険単位数合計, 保険単位数単価, 保険請求額, 保険利用者負担額, 公費1単位数合計, 公費1請求額, 公費1本人負担額, 公費2単位数合計, 公費2請求額, 公費2本人負担額, 公費3単位数合計, 公費3請求額, 公費3本人負担額, 保険分出来高医療費単位数合計, 保険分出来高医療費請求額, 保険分出来高医療費利用者負担額, 公費1分出来高医療費単位数合計, 公費1分出来高医療費請求額, 公費1分出来高医療費本人負担額, 公費2分出来高医療費単位数合計, 公費2分出来高医療費請求額, 公費2分出来高医療費本人負担額, 公費3分出来高医療費単位数合計, 公費3分出来高医療費請求額, 公費3分出来高医療費本人負担額}
            row介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
            Return row介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable = CType(MyBase.Clone,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
            Me.columnサービス実日数 = MyBase.Columns("サービス実日数")
            Me.column計画単位数 = MyBase.Columns("計画単位数")
            Me.column限度額管理対象単位数 = MyBase.Columns("限度額管理対象単位数")
            Me.column限度額管理対象外単位数 = MyBase.Columns("限度額管理対象外単位数")
            Me.column短期入所計画日数 = MyBase.Columns("短期入所計画日数")
            Me.column短期入所実日数 = MyBase.Columns("短期入所実日数")
            Me.column保険単位数合計 = MyBase.Columns("保険単位数合計")
            Me.column保険単位数単価 = MyBase.Columns("保険単位数単価")
            Me.column保険請求額 = MyBase.Columns("保険請求額")
            Me.column保険利用者負担額 = MyBase.Columns("保険利用者負担額")
            Me.column公費1単位数合計 = MyBase.Columns("公費1単位数合計")
            Me.column公費1請求額 = MyBase.Columns("公費1請求額")
            Me.column公費1本人負担額 = MyBase.Columns("公費1本人負担額")
            Me.column公費2単位数合計 = MyBase.Columns("公費2単位数合計")
            Me.column公費2請求額 = MyBase.Columns("公費2請求額")
            Me.column公費2本人負担額 = MyBase.Columns("公費2本人負担額")
            Me.column公費3単位数合計 = MyBase.Columns("公費3単位数合計")
            Me.column公費3請求額 = MyBase.Columns("公費3請求額")
            Me.column公費3本人負担額 = MyBase.Columns("公費3本人負担額")
            Me.column保険分出来高医療費単位数合計 = MyBase.Columns("保険分出来高医療費単位数合計")
            Me.column保険分出来高医療費請求額 = MyBase.Columns("保険分出来高医療費請求額")
            Me.column保険分出来高医療費利用者負担額 = MyBase.Columns("保険分出来高医療費利用者負担額")
            Me.column公費1分出来高医療費単位数合計 = MyBase.Columns("公費1分出来高医療費単位数合計")
            Me.column公費1分出来高医療費請求額 = MyBase.Columns("公費1分出来高医療費請求額")
            Me.column公費1分出来高医療費本人負担額 = MyBase.Columns("公費1分出来高医療費本人負担額")
            Me.column公費2分出来高医療費単位数合計 = MyBase.Columns("公費2分出来高医療費単位数合計")
            Me.column公費2分出来高医療費請求額 = MyBase.Columns("公費2分出来高医療費請求額")
            Me.column公費2分出来高医療費本人負担額 = MyBase.Columns("公費2分出来高医療費本人負担額")
            Me.column公費3分出来高医療費単位数合計 = MyBase.Columns("公費3分出来高医療費単位数合計")
            Me.column公費3分出来高医療費請求額 = MyBase.Columns("公費3分出来高医療費請求額")
            Me.column公費3分出来高医療費本人負担額 = MyBase.Columns("公費3分出来高医療費本人負担額")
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
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.columnサービス種類コード = New Global.System.Data.DataColumn("サービス種類コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類コード)
            Me.columnサービス実日数 = New Global.System.Data.DataColumn("サービス実日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス実日数)
            Me.column計画単位数 = New Global.System.Data.DataColumn("計画単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数)
            Me.column限度額管理対象単位数 = New Global.System.Data.DataColumn("限度額管理対象単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数)
            Me.column限度額管理対象外単位数 = New Global.System.Data.DataColumn("限度額管理対象外単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数)
            Me.column短期入所計画日数 = New Global.System.Data.DataColumn("短期入所計画日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所計画日数)
            Me.column短期入所実日数 = New Global.System.Data.DataColumn("短期入所実日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所実日数)
            Me.column保険単位数合計 = New Global.System.Data.DataColumn("保険単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険単位数合計)
            Me.column保険単位数単価 = New Global.System.Data.DataColumn("保険単位数単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険単位数単価)
            Me.column保険請求額 = New Global.System.Data.DataColumn("保険請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求額)
            Me.column保険利用者負担額 = New Global.System.Data.DataColumn("保険利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険利用者負担額)
            Me.column公費1単位数合計 = New Global.System.Data.DataColumn("公費1単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1単位数合計)
            Me.column公費1請求額 = New Global.System.Data.DataColumn("公費1請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1請求額)
            Me.column公費1本人負担額 = New Global.System.Data.DataColumn("公費1本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1本人負担額)
            Me.column公費2単位数合計 = New Global.System.Data.DataColumn("公費2単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2単位数合計)
            Me.column公費2請求額 = New Global.System.Data.DataColumn("公費2請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2請求額)
            Me.column公費2本人負担額 = New Global.System.Data.DataColumn("公費2本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2本人負担額)
            Me.column公費3単位数合計 = New Global.System.Data.DataColumn("公費3単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3単位数合計)
            Me.column公費3請求額 = New Global.System.Data.DataColumn("公費3請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3請求額)
            Me.column公費3本人負担額 = New Global.System.Data.DataColumn("公費3本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3本人負担額)
            Me.column保険分出来高医療費単位数合計 = New Global.System.Data.DataColumn("保険分出来高医療費単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分出来高医療費単位数合計)
            Me.column保険分出来高医療費請求額 = New Global.System.Data.DataColumn("保険分出来高医療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分出来高医療費請求額)
            Me.column保険分出来高医療費利用者負担額 = New Global.System.Data.DataColumn("保険分出来高医療費利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分出来高医療費利用者負担額)
            Me.column公費1分出来高医療費単位数合計 = New Global.System.Data.DataColumn("公費1分出来高医療費単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1分出来高医療費単位数合計)
            Me.column公費1分出来高医療費請求額 = New Global.System.Data.DataColumn("公費1分出来高医療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1分出来高医療費請求額)
            Me.column公費1分出来高医療費本人負担額 = New Global.System.Data.DataColumn("公費1分出来高医療費本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1分出来高医療費本人負担額)
            Me.column公費2分出来高医療費単位数合計 = New Global.System.Data.DataColumn("公費2分出来高医療費単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2分出来高医療費単位数合計)
            Me.column公費2分出来高医療費請求額 = New Global.System.Data.DataColumn("公費2分出来高医療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2分出来高医療費請求額)
            Me.column公費2分出来高医療費本人負担額 = New Global.System.Data.DataColumn("公費2分出来高医療費本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2分出来高医療費本人負担額)
            Me.column公費3分出来高医療費単位数合計 = New Global.System.Data.DataColumn("公費3分出来高医療費単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3分出来高医療費単位数合計)
            Me.column公費3分出来高医療費請求額 = New Global.System.Data.DataColumn("公費3分出来高医療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3分出来高医療費請求額)
            Me.column公費3分出来高医療費本人負担額 = New Global.System.Data.DataColumn("公費3分出来高医療費本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3分出来高医療費本人負担額)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.columnサービス種類コード.MaxLength = 2
            Me.columnサービス実日数.MaxLength = 2
            Me.column計画単位数.MaxLength = 6
            Me.column限度額管理対象単位数.MaxLength = 6
            Me.column限度額管理対象外単位数.MaxLength = 6
            Me.column短期入所計画日数.MaxLength = 2
            Me.column短期入所実日数.MaxLength = 2
            Me.column保険単位数合計.MaxLength = 8
            Me.column保険単位数単価.MaxLength = 6
            Me.column保険請求額.MaxLength = 9
            Me.column保険利用者負担額.MaxLength = 8
            Me.column公費1単位数合計.MaxLength = 6
            Me.column公費1請求額.MaxLength = 9
            Me.column公費1本人負担額.MaxLength = 6
            Me.column公費2単位数合計.MaxLength = 6
            Me.column公費2請求額.MaxLength = 9
            Me.column公費2本人負担額.MaxLength = 6
            Me.column公費3単位数合計.MaxLength = 6
            Me.column公費3請求額.MaxLength = 9
            Me.column公費3本人負担額.MaxLength = 6
            Me.column保険分出来高医療費単位数合計.MaxLength = 8
            Me.column保険分出来高医療費請求額.MaxLength = 9
            Me.column保険分出来高医療費利用者負担額.MaxLength = 8
            Me.column公費1分出来高医療費単位数合計.MaxLength = 8
            Me.column公費1分出来高医療費請求額.MaxLength = 9
            Me.column公費1分出来高医療費本人負担額.MaxLength = 8
            Me.column公費2分出来高医療費単位数合計.MaxLength = 8
            Me.column公費2分出来高医療費請求額.MaxLength = 9
            Me.column公費2分出来高医療費本人負担額.MaxLength = 8
            Me.column公費3分出来高医療費単位数合計.MaxLength = 8
            Me.column公費3分出来高医療費請求額.MaxLength = 9
            Me.column公費3分出来高医療費本人負担額.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
            Return CType(Me.NewRow,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChanged(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChanging(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowDeleted(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowDeleting(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
