Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of サービス提供票OldRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addサービス提供票OldRow(ByVal 整理番号 As Integer, ByVal 認定 As String, ByVal 実施年月 As String, ByVal 保険者番号 As Integer, ByVal 保険者名 As String, ByVal 被保険者番号 As String, ByVal 公費負担者番号1 As Integer, ByVal 公費負担者番号2 As Integer, ByVal フリガナ As String, ByVal 被保険者氏名 As String, ByVal 生年月日 As String, ByVal 性別 As String, ByVal 要介護状態区分 As String, ByVal 変更後要介護状態区分 As String, ByVal 変更日 As String, ByVal 居宅介護支援事業者事業所名 As String, ByVal 担当者名 As String, ByVal 作成年月日 As String, ByVal 届出年月日 As String, ByVal 区分支給限度基準額 As Integer, ByVal 限度額適用期間開始 As String, ByVal 限度額適用期間終了 As String, ByVal 前月までの短期入所利用日数 As Integer, ByVal 割引率 As String, ByVal 割引適用後単位数 As Integer, ByVal 給付 As Integer, ByVal 訪問介護種類支給限度基準額 As Integer, ByVal 訪問入浴介護種類支給限度基準額 As Integer, ByVal 訪問看護種類支給限度基準額 As Integer, ByVal 訪問リハ種類支給限度基準額 As Integer, ByVal 通所介護種類支給限度基準額 As Integer, ByVal 通所リハ種類支給限度基準額 As Integer, ByVal 福祉用具貸与種類支給限度基準額 As Integer, ByVal 短期入所生活介護種類支給限度基準額 As Integer, ByVal 短期入所療養介護種類支給限度基準額 As Integer, ByVal 訪問介護合計単位数 As Integer, ByVal 訪問入浴介護合計単位数 As Integer, ByVal 訪問看護合計単位数 As Integer, ByVal 訪問リハ合計単位数 As Integer, ByVal 通所介護合計単位数 As Integer, ByVal 通所リハ合計単位数 As Integer, ByVal 福祉用具貸与合計単位数 As Integer, ByVal 短期入所生活介護合計単位数 As Integer, ByVal 短期入所療養介護老健合計単位数 As Integer, ByVal 短期入所療養介護病院等合計単位数 As Integer, ByVal 夜間対応型訪問介護合計単位数 As Integer, ByVal 認知症対応型通所介護合計単位数 As Integer, ByVal 訪問介護限度超過 As Integer, ByVal 訪問入浴介護限度超過 As Integer, ByVal 訪問看護限度超過 As Integer, ByVal 訪問リハ限度超過 As Integer, ByVal 通所介護限度超過 As Integer, ByVal 通所リハ限度超過 As Integer, ByVal 福祉用具貸与限度超過 As Integer, ByVal 短期入所生活介護限度超過 As Integer, ByVal 短期入所療養介護老健限度超過 As Integer, ByVal 短期入所療養介護病院等限度超過 As Integer, ByVal 種類支給限度基準超過合計 As Integer, ByVal サービス単位 As Integer, ByVal サービス単位計福祉用具 As Integer, ByVal サービス単位計訪問介護 As Integer, ByVal サービス単位計訪問入浴 As Integer, ByVal サービス単位計訪問看護 As Integer, ByVal サービス単位計訪問リハ As Integer, ByVal サービス単位計通所介護 As Integer, ByVal サービス単位計通所リハ As Integer, ByVal サービス単位計短期入所 As Integer, ByVal サービス単位計短期療養老健 As Integer, ByVal サービス単位計短期療養病院等 As Integer, ByVal サービス単位計夜間対応型訪問介護 As Integer, ByVal サービス単位計認知症対応型通所介護 As Integer, ByVal 種類限度超過 As Integer, ByVal 種類限度内 As Integer, ByVal 区分超過 As Integer, ByVal 区分限度内 As Integer, ByVal 単位数単価11 As Single, ByVal 単位数単価12 As Single, ByVal 単位数単価13 As Single, ByVal 単位数単価14 As Single, ByVal 単位数単価15 As Single, ByVal 単位数単価16 As Single, ByVal 単位数単価17 As Single, ByVal 単位数単価21 As Single, ByVal 単位数単価22 As Single, ByVal 単位数単価23 As Single, ByVal 単位数単価61 As Single, ByVal 単位数単価62 As Single, ByVal 単位数単価63 As Single, ByVal 単位数単価64 As Single, ByVal 単位数単価65 As Single, ByVal 単位数単価66 As Single, ByVal 単位数単価67 As Single, ByVal 単位数単価24 As Single, ByVal 単位数単価25 As Single, ByVal 単位数単価26 As Single, ByVal 単位数単価31 As Single, ByVal 単位数単価34 As Single, ByVal 単位数単価71 As Single, ByVal 単位数単価72 As Single, ByVal 単位数単価74 As Single, ByVal 単位数単価75 As Single, ByVal 費用総額 As Integer, ByVal 保険給付額 As Integer, ByVal 利用者負担保険対象 As Integer, ByVal 利用者負担額公費分 As Integer, ByVal 利用者負担全額負担 As Integer, ByVal サービス単位合計 As Integer, ByVal 種類限度超過合計 As Integer, ByVal 種類限度内合計 As Integer, ByVal 区分超過合計 As Integer, ByVal 区分限度内合計 As Integer, ByVal 費用総額合計 As Integer, ByVal 保険給付額合計 As Integer, ByVal 利用者負担保険対象合計 As Integer, ByVal 利用者負担全額負担合計 As Integer, ByVal 公費タイトル1 As String, ByVal 公費タイトル2 As String, ByVal 公費額 As Integer) As サービス提供票OldRow
            Dim rowサービス提供票OldRow As サービス提供票OldRow = CType(Me.NewRow,サービス提供票OldRow)
            Dim columnValuesArray() As Object = New Object() {整理番号, 認定, 実施年月, 保険者番号, 保険者名, 被保険者番号, 公費負担者番号1, 公費負担者番号2, フリガナ, 被保険者氏名, 生年月日, 性別, 要介護状態区分, 変更後要介護状態区分, 変更日, 居宅介護支援事業者事業所名, 担当者名, 作成年月日, 届出年月日, 区分支給限度基準額, 限度額適用期間開始, 限度額適用期間終了, 前月までの短期入所利用日数, 割引率, 割引適用後単位数, 給付, 訪問介護種類支給限度基準額, 訪問入浴介護種類支給限度基準額, 訪問看護種類支給限度基準額, 訪問リハ種類支給限度基準額, 通所介護種類支給限度基準額, 通所リハ種類支給限度基準額, 福祉用具貸与種類支給限度基準額, 短期入所生活介護種類支給限度基準額, 短期入所療養介護種類支給限度基準額, 訪問介護合計単位数, 訪問入浴介護合計単位数, 訪問看護合計単位数, 訪問リハ合計単位数, 通所介護合計単位数, 通所リハ合計単位数, 福祉用具貸与合計単位数, 短期入所生活介護合計単位数, 短期入所療養介護老健合計単位数, 短期入所療養介護病院等合計単位数, 夜間対応型訪問介護合計単位数, 認知症対応型通所介護合計単位数, 訪問介護限度超過, 訪問入浴介護限度超過, 訪問看護限度超過, 訪問リハ限度超過, 通所介護限度超過, 通所リハ限度超過, 福祉用具貸与限度超過, 短期入所生活介護限度超過, 短期入所療養介護老健限度超過, 短期入所療養介護病院等限度超過, 種類支給限度基準超過合計, サービス単位, サービス単位計福祉用具, サービス単位計訪問介護, サービス単位計訪問入浴, サービス単位計訪問看護, サービス単位計訪問リハ, サービス単位計通所介護, サービス単位計通所リハ, サービス単位計短期入所, サービス単位計短期療養老健, サービス単位計短期療養病院等, サービス単位計夜間対応型訪問介護, サービス単位計認知症対応型通所介護, 種類限度超過, 種類限度内, 区分超過, 区分限度内, 単位数単価11, 単位数単価12, 単位数単価13, 単位数単価14, 単位数単価15, 単位数単価16, 単位数単価17, 単位数単価21, 単位数単価22, 単位数単価23, 単位数単価61, 単位数単価62, 単位数単価63, 単位数単価64, 単位数単価65, 単位数単価66, 単位数単価67, 単位数単価24, 単位数単価25, 単位数単価26, 単位数単価31, 単位数単価34, 単位数単価71, 単位数単価72, 単位数単価74, 単位数単価75, 費用総額, 保険給付額, 利用者負担保険対象, 利用者負担額公費分, 利用者負担全額負担, サービス単位合計, 種類限度超過合計, 種類限度内合計, 区分超過合計, 区分限度内合計, 費用総額合計, 保険給付額合計, 利用者負担保険対象合計, 利用者負担全額負担合計, 公費タイトル1, 公費タイトル2, 公費額}
            rowサービス提供票OldRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowサービス提供票OldRow)
            Return rowサービス提供票OldRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As サービス提供票OldDataTable = CType(MyBase.Clone,サービス提供票OldDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New サービス提供票OldDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column認定 = MyBase.Columns("認定")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column保険者名 = MyBase.Columns("保険者名")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column公費負担者番号1 = MyBase.Columns("公費負担者番号1")
            Me.column公費負担者番号2 = MyBase.Columns("公費負担者番号2")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column被保険者氏名 = MyBase.Columns("被保険者氏名")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別 = MyBase.Columns("性別")
            Me.column要介護状態区分 = MyBase.Columns("要介護状態区分")
            Me.column変更後要介護状態区分 = MyBase.Columns("変更後要介護状態区分")
            Me.column変更日 = MyBase.Columns("変更日")
            Me.column居宅介護支援事業者事業所名 = MyBase.Columns("居宅介護支援事業者事業所名")
            Me.column担当者名 = MyBase.Columns("担当者名")
            Me.column作成年月日 = MyBase.Columns("作成年月日")
            Me.column届出年月日 = MyBase.Columns("届出年月日")
            Me.column区分支給限度基準額 = MyBase.Columns("区分支給限度基準額")
            Me.column限度額適用期間開始 = MyBase.Columns("限度額適用期間開始")
            Me.column限度額適用期間終了 = MyBase.Columns("限度額適用期間終了")
            Me.column前月までの短期入所利用日数 = MyBase.Columns("前月までの短期入所利用日数")
            Me.column割引率 = MyBase.Columns("割引率")
            Me.column割引適用後単位数 = MyBase.Columns("割引適用後単位数")
            Me.column給付 = MyBase.Columns("給付")
            Me.column訪問介護種類支給限度基準額 = MyBase.Columns("訪問介護種類支給限度基準額")
            Me.column訪問入浴介護種類支給限度基準額 = MyBase.Columns("訪問入浴介護種類支給限度基準額")
            Me.column訪問看護種類支給限度基準額 = MyBase.Columns("訪問看護種類支給限度基準額")
            Me.column訪問リハ種類支給限度基準額 = MyBase.Columns("訪問リハ種類支給限度基準額")
            Me.column通所介護種類支給限度基準額 = MyBase.Columns("通所介護種類支給限度基準額")
            Me.column通所リハ種類支給限度基準額 = MyBase.Columns("通所リハ種類支給限度基準額")
            Me.column福祉用具貸与種類支給限度基準額 = MyBase.Columns("福祉用具貸与種類支給限度基準額")
            Me.column短期入所生活介護種類支給限度基準額 = MyBase.Columns("短期入所生活介護種類支給限度基準額")
            Me.column短期入所療養介護種類支給限度基準額 = MyBase.Columns("短期入所療養介護種類支給限度基準額")
            Me.column訪問介護合計単位数 = MyBase.Columns("訪問介護合計単位数")
            Me.column訪問入浴介護合計単位数 = MyBase.Columns("訪問入浴介護合計単位数")
            Me.column訪問看護合計単位数 = MyBase.Columns("訪問看護合計単位数")
            Me.column訪問リハ合計単位数 = MyBase.Columns("訪問リハ合計単位数")
            Me.column通所介護合計単位数 = MyBase.Columns("通所介護合計単位数")
            Me.column通所リハ合計単位数 = MyBase.Columns("通所リハ合計単位数")
            Me.column福祉用具貸与合計単位数 = MyBase.Columns("福祉用具貸与合計単位数")
            Me.column短期入所生活介護合計単位数 = MyBase.Columns("短期入所生活介護合計単位数")
            Me.column短期入所療養介護老健合計単位数 = MyBase.Columns("短期入所療養介護老健合計単位数")
            Me.column短期入所療養介護病院等合計単位数 = MyBase.Columns("短期入所療養介護病院等合計単位数")
            Me.column夜間対応型訪問介護合計単位数 = MyBase.Columns("夜間対応型訪問介護合計単位数")
            Me.column認知症対応型通所介護合計単位数 = MyBase.Columns("認知症対応型通所介護合計単位数")
            Me.column訪問介護限度超過 = MyBase.Columns("訪問介護限度超過")
            Me.column訪問入浴介護限度超過 = MyBase.Columns("訪問入浴介護限度超過")
            Me.column訪問看護限度超過 = MyBase.Columns("訪問看護限度超過")
            Me.column訪問リハ限度超過 = MyBase.Columns("訪問リハ限度超過")
            Me.column通所介護限度超過 = MyBase.Columns("通所介護限度超過")
            Me.column通所リハ限度超過 = MyBase.Columns("通所リハ限度超過")
            Me.column福祉用具貸与限度超過 = MyBase.Columns("福祉用具貸与限度超過")
            Me.column短期入所生活介護限度超過 = MyBase.Columns("短期入所生活介護限度超過")
            Me.column短期入所療養介護老健限度超過 = MyBase.Columns("短期入所療養介護老健限度超過")
            Me.column短期入所療養介護病院等限度超過 = MyBase.Columns("短期入所療養介護病院等限度超過")
            Me.column種類支給限度基準超過合計 = MyBase.Columns("種類支給限度基準超過合計")
            Me.columnサービス単位 = MyBase.Columns("サービス単位")
            Me.columnサービス単位計福祉用具 = MyBase.Columns("サービス単位計福祉用具")
            Me.columnサービス単位計訪問介護 = MyBase.Columns("サービス単位計訪問介護")
            Me.columnサービス単位計訪問入浴 = MyBase.Columns("サービス単位計訪問入浴")
            Me.columnサービス単位計訪問看護 = MyBase.Columns("サービス単位計訪問看護")
            Me.columnサービス単位計訪問リハ = MyBase.Columns("サービス単位計訪問リハ")
            Me.columnサービス単位計通所介護 = MyBase.Columns("サービス単位計通所介護")
            Me.columnサービス単位計通所リハ = MyBase.Columns("サービス単位計通所リハ")
            Me.columnサービス単位計短期入所 = MyBase.Columns("サービス単位計短期入所")
            Me.columnサービス単位計短期療養老健 = MyBase.Columns("サービス単位計短期療養老健")
            Me.columnサービス単位計短期療養病院等 = MyBase.Columns("サービス単位計短期療養病院等")
            Me.columnサービス単位計夜間対応型訪問介護 = MyBase.Columns("サービス単位計夜間対応型訪問介護")
            Me.columnサービス単位計認知症対応型通所介護 = MyBase.Columns("サービス単位計認知症対応型通所介護")
            Me.column種類限度超過 = MyBase.Columns("種類限度超過")
            Me.column種類限度内 = MyBase.Columns("種類限度内")
            Me.column区分超過 = MyBase.Columns("区分超過")
            Me.column区分限度内 = MyBase.Columns("区分限度内")
            Me.column単位数単価11 = MyBase.Columns("単位数単価11")
            Me.column単位数単価12 = MyBase.Columns("単位数単価12")
            Me.column単位数単価13 = MyBase.Columns("単位数単価13")
            Me.column単位数単価14 = MyBase.Columns("単位数単価14")
            Me.column単位数単価15 = MyBase.Columns("単位数単価15")
            Me.column単位数単価16 = MyBase.Columns("単位数単価16")
            Me.column単位数単価17 = MyBase.Columns("単位数単価17")
            Me.column単位数単価21 = MyBase.Columns("単位数単価21")
            Me.column単位数単価22 = MyBase.Columns("単位数単価22")
            Me.column単位数単価23 = MyBase.Columns("単位数単価23")
            Me.column単位数単価61 = MyBase.Columns("単位数単価61")
            Me.column単位数単価62 = MyBase.Columns("単位数単価62")
            Me.column単位数単価63 = MyBase.Columns("単位数単価63")
            Me.column単位数単価64 = MyBase.Columns("単位数単価64")
            Me.column単位数単価65 = MyBase.Columns("単位数単価65")
            Me.column単位数単価66 = MyBase.Columns("単位数単価66")
            Me.column単位数単価67 = MyBase.Columns("単位数単価67")
            Me.column単位数単価24 = MyBase.Columns("単位数単価24")
            Me.column単位数単価25 = MyBase.Columns("単位数単価25")
            Me.column単位数単価26 = MyBase.Columns("単位数単価26")
            Me.column単位数単価31 = MyBase.Columns("単位数単価31")
            Me.column単位数単価34 = MyBase.Columns("単位数単価34")
            Me.column単位数単価71 = MyBase.Columns("単位数単価71")
            Me.column単位数単価72 = MyBase.Columns("単位数単価72")
            Me.column単位数単価74 = MyBase.Columns("単位数単価74")
            Me.column単位数単価75 = MyBase.Columns("単位数単価75")
            Me.column費用総額 = MyBase.Columns("費用総額")
            Me.column保険給付額 = MyBase.Columns("保険給付額")
            Me.column利用者負担保険対象 = MyBase.Columns("利用者負担保険対象")
            Me.column利用者負担額公費分 = MyBase.Columns("利用者負担額公費分")
            Me.column利用者負担全額負担 = MyBase.Columns("利用者負担全額負担")
            Me.columnサービス単位合計 = MyBase.Columns("サービス単位合計")
            Me.column種類限度超過合計 = MyBase.Columns("種類限度超過合計")
            Me.column種類限度内合計 = MyBase.Columns("種類限度内合計")
            Me.column区分超過合計 = MyBase.Columns("区分超過合計")
            Me.column区分限度内合計 = MyBase.Columns("区分限度内合計")
            Me.column費用総額合計 = MyBase.Columns("費用総額合計")
            Me.column保険給付額合計 = MyBase.Columns("保険給付額合計")
            Me.column利用者負担保険対象合計 = MyBase.Columns("利用者負担保険対象合計")
            Me.column利用者負担全額負担合計 = MyBase.Columns("利用者負担全額負担合計")
            Me.column公費タイトル1 = MyBase.Columns("公費タイトル1")
            Me.column公費タイトル2 = MyBase.Columns("公費タイトル2")
            Me.column公費額 = MyBase.Columns("公費額")
        End Sub
        
    End Class
    
End Class
