Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of サービス提供票OldRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column認定 = New Global.System.Data.DataColumn("認定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column保険者名 = New Global.System.Data.DataColumn("保険者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者名)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column公費負担者番号1 = New Global.System.Data.DataColumn("公費負担者番号1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号1)
            Me.column公費負担者番号2 = New Global.System.Data.DataColumn("公費負担者番号2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号2)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.column被保険者氏名 = New Global.System.Data.DataColumn("被保険者氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者氏名)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column要介護状態区分 = New Global.System.Data.DataColumn("要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分)
            Me.column変更後要介護状態区分 = New Global.System.Data.DataColumn("変更後要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変更後要介護状態区分)
            Me.column変更日 = New Global.System.Data.DataColumn("変更日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変更日)
            Me.column居宅介護支援事業者事業所名 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業者事業所名)
            Me.column担当者名 = New Global.System.Data.DataColumn("担当者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当者名)
            Me.column作成年月日 = New Global.System.Data.DataColumn("作成年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column作成年月日)
            Me.column届出年月日 = New Global.System.Data.DataColumn("届出年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column届出年月日)
            Me.column区分支給限度基準額 = New Global.System.Data.DataColumn("区分支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分支給限度基準額)
            Me.column限度額適用期間開始 = New Global.System.Data.DataColumn("限度額適用期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額適用期間開始)
            Me.column限度額適用期間終了 = New Global.System.Data.DataColumn("限度額適用期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額適用期間終了)
            Me.column前月までの短期入所利用日数 = New Global.System.Data.DataColumn("前月までの短期入所利用日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column前月までの短期入所利用日数)
            Me.column割引率 = New Global.System.Data.DataColumn("割引率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column割引率)
            Me.column割引適用後単位数 = New Global.System.Data.DataColumn("割引適用後単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column割引適用後単位数)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column訪問介護種類支給限度基準額 = New Global.System.Data.DataColumn("訪問介護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護種類支給限度基準額)
            Me.column訪問入浴介護種類支給限度基準額 = New Global.System.Data.DataColumn("訪問入浴介護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護種類支給限度基準額)
            Me.column訪問看護種類支給限度基準額 = New Global.System.Data.DataColumn("訪問看護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護種類支給限度基準額)
            Me.column訪問リハ種類支給限度基準額 = New Global.System.Data.DataColumn("訪問リハ種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ種類支給限度基準額)
            Me.column通所介護種類支給限度基準額 = New Global.System.Data.DataColumn("通所介護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護種類支給限度基準額)
            Me.column通所リハ種類支給限度基準額 = New Global.System.Data.DataColumn("通所リハ種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ種類支給限度基準額)
            Me.column福祉用具貸与種類支給限度基準額 = New Global.System.Data.DataColumn("福祉用具貸与種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与種類支給限度基準額)
            Me.column短期入所生活介護種類支給限度基準額 = New Global.System.Data.DataColumn("短期入所生活介護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護種類支給限度基準額)
            Me.column短期入所療養介護種類支給限度基準額 = New Global.System.Data.DataColumn("短期入所療養介護種類支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護種類支給限度基準額)
            Me.column訪問介護合計単位数 = New Global.System.Data.DataColumn("訪問介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護合計単位数)
            Me.column訪問入浴介護合計単位数 = New Global.System.Data.DataColumn("訪問入浴介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護合計単位数)
            Me.column訪問看護合計単位数 = New Global.System.Data.DataColumn("訪問看護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護合計単位数)
            Me.column訪問リハ合計単位数 = New Global.System.Data.DataColumn("訪問リハ合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ合計単位数)
            Me.column通所介護合計単位数 = New Global.System.Data.DataColumn("通所介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護合計単位数)
            Me.column通所リハ合計単位数 = New Global.System.Data.DataColumn("通所リハ合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ合計単位数)
            Me.column福祉用具貸与合計単位数 = New Global.System.Data.DataColumn("福祉用具貸与合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与合計単位数)
            Me.column短期入所生活介護合計単位数 = New Global.System.Data.DataColumn("短期入所生活介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護合計単位数)
            Me.column短期入所療養介護老健合計単位数 = New Global.System.Data.DataColumn("短期入所療養介護老健合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護老健合計単位数)
            Me.column短期入所療養介護病院等合計単位数 = New Global.System.Data.DataColumn("短期入所療養介護病院等合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護病院等合計単位数)
            Me.column夜間対応型訪問介護合計単位数 = New Global.System.Data.DataColumn("夜間対応型訪問介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column夜間対応型訪問介護合計単位数)
            Me.column認知症対応型通所介護合計単位数 = New Global.System.Data.DataColumn("認知症対応型通所介護合計単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症対応型通所介護合計単位数)
            Me.column訪問介護限度超過 = New Global.System.Data.DataColumn("訪問介護限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護限度超過)
            Me.column訪問入浴介護限度超過 = New Global.System.Data.DataColumn("訪問入浴介護限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護限度超過)
            Me.column訪問看護限度超過 = New Global.System.Data.DataColumn("訪問看護限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護限度超過)
            Me.column訪問リハ限度超過 = New Global.System.Data.DataColumn("訪問リハ限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ限度超過)
            Me.column通所介護限度超過 = New Global.System.Data.DataColumn("通所介護限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護限度超過)
            Me.column通所リハ限度超過 = New Global.System.Data.DataColumn("通所リハ限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ限度超過)
            Me.column福祉用具貸与限度超過 = New Global.System.Data.DataColumn("福祉用具貸与限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与限度超過)
            Me.column短期入所生活介護限度超過 = New Global.System.Data.DataColumn("短期入所生活介護限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護限度超過)
            Me.column短期入所療養介護老健限度超過 = New Global.System.Data.DataColumn("短期入所療養介護老健限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護老健限度超過)
            Me.column短期入所療養介護病院等限度超過 = New Global.System.Data.DataColumn("短期入所療養介護病院等限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護病院等限度超過)
            Me.column種類支給限度基準超過合計 = New Global.System.Data.DataColumn("種類支給限度基準超過合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度基準超過合計)
            Me.columnサービス単位 = New Global.System.Data.DataColumn("サービス単位", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位)
            Me.columnサービス単位計福祉用具 = New Global.System.Data.DataColumn("サービス単位計福祉用具", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計福祉用具)
            Me.columnサービス単位計訪問介護 = New Global.System.Data.DataColumn("サービス単位計訪問介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計訪問介護)
            Me.columnサービス単位計訪問入浴 = New Global.System.Data.DataColumn("サービス単位計訪問入浴", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計訪問入浴)
            Me.columnサービス単位計訪問看護 = New Global.System.Data.DataColumn("サービス単位計訪問看護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計訪問看護)
            Me.columnサービス単位計訪問リハ = New Global.System.Data.DataColumn("サービス単位計訪問リハ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計訪問リハ)
            Me.columnサービス単位計通所介護 = New Global.System.Data.DataColumn("サービス単位計通所介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計通所介護)
            Me.columnサービス単位計通所リハ = New Global.System.Data.DataColumn("サービス単位計通所リハ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計通所リハ)
            Me.columnサービス単位計短期入所 = New Global.System.Data.DataColumn("サービス単位計短期入所", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計短期入所)
            Me.columnサービス単位計短期療養老健 = New Global.System.Data.DataColumn("サービス単位計短期療養老健", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計短期療養老健)
            Me.columnサービス単位計短期療養病院等 = New Global.System.Data.DataColumn("サービス単位計短期療養病院等", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計短期療養病院等)
            Me.columnサービス単位計夜間対応型訪問介護 = New Global.System.Data.DataColumn("サービス単位計夜間対応型訪問介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計夜間対応型訪問介護)
            Me.columnサービス単位計認知症対応型通所介護 = New Global.System.Data.DataColumn("サービス単位計認知症対応型通所介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位計認知症対応型通所介護)
            Me.column種類限度超過 = New Global.System.Data.DataColumn("種類限度超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類限度超過)
            Me.column種類限度内 = New Global.System.Data.DataColumn("種類限度内", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類限度内)
            Me.column区分超過 = New Global.System.Data.DataColumn("区分超過", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分超過)
            Me.column区分限度内 = New Global.System.Data.DataColumn("区分限度内", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分限度内)
            Me.column単位数単価11 = New Global.System.Data.DataColumn("単位数単価11", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価11)
            Me.column単位数単価12 = New Global.System.Data.DataColumn("単位数単価12", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価12)
            Me.column単位数単価13 = New Global.System.Data.DataColumn("単位数単価13", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価13)
            Me.column単位数単価14 = New Global.System.Data.DataColumn("単位数単価14", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価14)
            Me.column単位数単価15 = New Global.System.Data.DataColumn("単位数単価15", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価15)
            Me.column単位数単価16 = New Global.System.Data.DataColumn("単位数単価16", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価16)
            Me.column単位数単価17 = New Global.System.Data.DataColumn("単位数単価17", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価17)
            Me.column単位数単価21 = New Global.System.Data.DataColumn("単位数単価21", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価21)
            Me.column単位数単価22 = New Global.System.Data.DataColumn("単位数単価22", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価22)
            Me.column単位数単価23 = New Global.System.Data.DataColumn("単位数単価23", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価23)
            Me.column単位数単価61 = New Global.System.Data.DataColumn("単位数単価61", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価61)
            Me.column単位数単価62 = New Global.System.Data.DataColumn("単位数単価62", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価62)
            Me.column単位数単価63 = New Global.System.Data.DataColumn("単位数単価63", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価63)
            Me.column単位数単価64 = New Global.System.Data.DataColumn("単位数単価64", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価64)
            Me.column単位数単価65 = New Global.System.Data.DataColumn("単位数単価65", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価65)
            Me.column単位数単価66 = New Global.System.Data.DataColumn("単位数単価66", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価66)
            Me.column単位数単価67 = New Global.System.Data.DataColumn("単位数単価67", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価67)
            Me.column単位数単価24 = New Global.System.Data.DataColumn("単位数単価24", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価24)
            Me.column単位数単価25 = New Global.System.Data.DataColumn("単位数単価25", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価25)
            Me.column単位数単価26 = New Global.System.Data.DataColumn("単位数単価26", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価26)
            Me.column単位数単価31 = New Global.System.Data.DataColumn("単位数単価31", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価31)
            Me.column単位数単価34 = New Global.System.Data.DataColumn("単位数単価34", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価34)
            Me.column単位数単価71 = New Global.System.Data.DataColumn("単位数単価71", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価71)
            Me.column単位数単価72 = New Global.System.Data.DataColumn("単位数単価72", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価72)
            Me.column単位数単価74 = New Global.System.Data.DataColumn("単位数単価74", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価74)
            Me.column単位数単価75 = New Global.System.Data.DataColumn("単位数単価75", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価75)
            Me.column費用総額 = New Global.System.Data.DataColumn("費用総額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用総額)
            Me.column保険給付額 = New Global.System.Data.DataColumn("保険給付額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付額)
            Me.column利用者負担保険対象 = New Global.System.Data.DataColumn("利用者負担保険対象", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担保険対象)
            Me.column利用者負担額公費分 = New Global.System.Data.DataColumn("利用者負担額公費分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額公費分)
            Me.column利用者負担全額負担 = New Global.System.Data.DataColumn("利用者負担全額負担", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担全額負担)
            Me.columnサービス単位合計 = New Global.System.Data.DataColumn("サービス単位合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位合計)
            Me.column種類限度超過合計 = New Global.System.Data.DataColumn("種類限度超過合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類限度超過合計)
            Me.column種類限度内合計 = New Global.System.Data.DataColumn("種類限度内合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類限度内合計)
            Me.column区分超過合計 = New Global.System.Data.DataColumn("区分超過合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分超過合計)
            Me.column区分限度内合計 = New Global.System.Data.DataColumn("区分限度内合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分限度内合計)
            Me.column費用総額合計 = New Global.System.Data.DataColumn("費用総額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用総額合計)
            Me.column保険給付額合計 = New Global.System.Data.DataColumn("保険給付額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付額合計)
            Me.column利用者負担保険対象合計 = New Global.System.Data.DataColumn("利用者負担保険対象合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担保険対象合計)
            Me.column利用者負担全額負担合計 = New Global.System.Data.DataColumn("利用者負担全額負担合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担全額負担合計)
            Me.column公費タイトル1 = New Global.System.Data.DataColumn("公費タイトル1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費タイトル1)
            Me.column公費タイトル2 = New Global.System.Data.DataColumn("公費タイトル2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費タイトル2)
            Me.column公費額 = New Global.System.Data.DataColumn("公費額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費額)
            Me.column認定.MaxLength = 50
            Me.column実施年月.MaxLength = 50
            Me.column保険者名.MaxLength = 50
            Me.column被保険者番号.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column被保険者氏名.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column要介護状態区分.MaxLength = 50
            Me.column変更後要介護状態区分.MaxLength = 50
            Me.column変更日.MaxLength = 50
            Me.column居宅介護支援事業者事業所名.MaxLength = 50
            Me.column担当者名.MaxLength = 50
            Me.column作成年月日.MaxLength = 50
            Me.column届出年月日.MaxLength = 50
            Me.column限度額適用期間開始.MaxLength = 50
            Me.column限度額適用期間終了.MaxLength = 50
            Me.column割引率.MaxLength = 50
            Me.column公費タイトル1.MaxLength = 50
            Me.column公費タイトル2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newサービス提供票OldRow() As サービス提供票OldRow
            Return CType(Me.NewRow,サービス提供票OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New サービス提供票OldRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(サービス提供票OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent サービス提供票OldRowChanged(Me, New サービス提供票OldRowChangeEvent(CType(e.Row,サービス提供票OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent サービス提供票OldRowChanging(Me, New サービス提供票OldRowChangeEvent(CType(e.Row,サービス提供票OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent サービス提供票OldRowDeleted(Me, New サービス提供票OldRowChangeEvent(CType(e.Row,サービス提供票OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent サービス提供票OldRowDeleting(Me, New サービス提供票OldRowChangeEvent(CType(e.Row,サービス提供票OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeサービス提供票OldRow(ByVal row As サービス提供票OldRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
