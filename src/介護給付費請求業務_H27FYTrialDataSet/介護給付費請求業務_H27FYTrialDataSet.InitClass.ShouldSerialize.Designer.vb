Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/介護給付費請求業務_H27FYTrialDataSet.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLogin = New LoginDataTable()
        MyBase.Tables.Add(Me.tableLogin)
        Me.tableSwitchboard_Items = New Switchboard_ItemsDataTable()
        MyBase.Tables.Add(Me.tableSwitchboard_Items)
        Me.tableYUBIN = New YUBINDataTable()
        MyBase.Tables.Add(Me.tableYUBIN)
        Me.tableZIPJIS = New ZIPJISDataTable()
        MyBase.Tables.Add(Me.tableZIPJIS)
        Me.tablezstblDeleteOrder = New zstblDeleteOrderDataTable()
        MyBase.Tables.Add(Me.tablezstblDeleteOrder)
        Me.tablezstblPreloadForms = New zstblPreloadFormsDataTable()
        MyBase.Tables.Add(Me.tablezstblPreloadForms)
        Me.tableサービス提供事業者 = New サービス提供事業者DataTable()
        MyBase.Tables.Add(Me.tableサービス提供事業者)
        Me.tableサービス提供票 = New サービス提供票DataTable()
        MyBase.Tables.Add(Me.tableサービス提供票)
        Me.tableサービス提供票11 = New サービス提供票11DataTable()
        MyBase.Tables.Add(Me.tableサービス提供票11)
        Me.tableサービス提供票Old = New サービス提供票OldDataTable()
        MyBase.Tables.Add(Me.tableサービス提供票Old)
        Me.tableデータの競合 = New データの競合DataTable()
        MyBase.Tables.Add(Me.tableデータの競合)
        Me.tableヘルプ = New ヘルプDataTable()
        MyBase.Tables.Add(Me.tableヘルプ)
        Me.tableヘルプ検索 = New ヘルプ検索DataTable()
        MyBase.Tables.Add(Me.tableヘルプ検索)
        Me.tableメールアドレス = New メールアドレスDataTable()
        MyBase.Tables.Add(Me.tableメールアドレス)
        Me.table介護サービスマスタ = New 介護サービスマスタDataTable()
        MyBase.Tables.Add(Me.table介護サービスマスタ)
        Me.table介護の種類 = New 介護の種類DataTable()
        MyBase.Tables.Add(Me.table介護の種類)
        Me.table介護の種類Original = New 介護の種類OriginalDataTable()
        MyBase.Tables.Add(Me.table介護の種類Original)
        Me.table介護記録サブ = New 介護記録サブDataTable()
        MyBase.Tables.Add(Me.table介護記録サブ)
        Me.table介護記録マスタ = New 介護記録マスタDataTable()
        MyBase.Tables.Add(Me.table介護記録マスタ)
        Me.table介護給付費請求書情報 = New 介護給付費請求書情報DataTable()
        MyBase.Tables.Add(Me.table介護給付費請求書情報)
        Me.table介護給付費請求書別紙情報 = New 介護給付費請求書別紙情報DataTable()
        MyBase.Tables.Add(Me.table介護給付費請求書別紙情報)
        Me.table介護給付費請求明細書情報 = New 介護給付費請求明細書情報DataTable()
        MyBase.Tables.Add(Me.table介護給付費請求明細書情報)
        Me.table介護給付費単位数サービスコード = New 介護給付費単位数サービスコードDataTable()
        MyBase.Tables.Add(Me.table介護給付費単位数サービスコード)
        Me.table介護区分 = New 介護区分DataTable()
        MyBase.Tables.Add(Me.table介護区分)
        Me.table介護支援事業者 = New 介護支援事業者DataTable()
        MyBase.Tables.Add(Me.table介護支援事業者)
        Me.table介護報酬割引率 = New 介護報酬割引率DataTable()
        MyBase.Tables.Add(Me.table介護報酬割引率)
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 = New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable()
        MyBase.Tables.Add(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報)
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 = New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable()
        MyBase.Tables.Add(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報)
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 = New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable()
        MyBase.Tables.Add(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報)
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 = New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable()
        MyBase.Tables.Add(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例)
        Me.table介護予防日常生活支援総合事業請求書情報 = New 介護予防日常生活支援総合事業請求書情報DataTable()
        MyBase.Tables.Add(Me.table介護予防日常生活支援総合事業請求書情報)
        Me.table基本情報 = New 基本情報DataTable()
        MyBase.Tables.Add(Me.table基本情報)
        Me.table級地区分 = New 級地区分DataTable()
        MyBase.Tables.Add(Me.table級地区分)
        Me.table級地区分1 = New 級地区分1DataTable()
        MyBase.Tables.Add(Me.table級地区分1)
        Me.table級地区分2 = New 級地区分2DataTable()
        MyBase.Tables.Add(Me.table級地区分2)
        Me.table級地区分別単位単価 = New 級地区分別単位単価DataTable()
        MyBase.Tables.Add(Me.table級地区分別単位単価)
        Me.table給付管理票情報 = New 給付管理票情報DataTable()
        MyBase.Tables.Add(Me.table給付管理票情報)
        Me.table給付管理票総括票情報 = New 給付管理票総括票情報DataTable()
        MyBase.Tables.Add(Me.table給付管理票総括票情報)
        Me.table居住環境 = New 居住環境DataTable()
        MyBase.Tables.Add(Me.table居住環境)
        Me.table共通項目 = New 共通項目DataTable()
        MyBase.Tables.Add(Me.table共通項目)
        Me.table緊急時施設療養情報 = New 緊急時施設療養情報DataTable()
        MyBase.Tables.Add(Me.table緊急時施設療養情報)
        Me.table区分支給限度基準額 = New 区分支給限度基準額DataTable()
        MyBase.Tables.Add(Me.table区分支給限度基準額)
        Me.table公費給付 = New 公費給付DataTable()
        MyBase.Tables.Add(Me.table公費給付)
        Me.table刻み数 = New 刻み数DataTable()
        MyBase.Tables.Add(Me.table刻み数)
        Me.table事業者登録 = New 事業者登録DataTable()
        MyBase.Tables.Add(Me.table事業者登録)
        Me.table時間帯 = New 時間帯DataTable()
        MyBase.Tables.Add(Me.table時間帯)
        Me.table自費支出記録 = New 自費支出記録DataTable()
        MyBase.Tables.Add(Me.table自費支出記録)
        Me.table実施年月 = New 実施年月DataTable()
        MyBase.Tables.Add(Me.table実施年月)
        Me.table社会福祉法人軽減額情報 = New 社会福祉法人軽減額情報DataTable()
        MyBase.Tables.Add(Me.table社会福祉法人軽減額情報)
        Me.table種類支給限度額 = New 種類支給限度額DataTable()
        MyBase.Tables.Add(Me.table種類支給限度額)
        Me.table種類支給限度基準額 = New 種類支給限度基準額DataTable()
        MyBase.Tables.Add(Me.table種類支給限度基準額)
        Me.table集計情報 = New 集計情報DataTable()
        MyBase.Tables.Add(Me.table集計情報)
        Me.table昭和年号 = New 昭和年号DataTable()
        MyBase.Tables.Add(Me.table昭和年号)
        Me.table食事費用 = New 食事費用DataTable()
        MyBase.Tables.Add(Me.table食事費用)
        Me.table食事費用情報 = New 食事費用情報DataTable()
        MyBase.Tables.Add(Me.table食事費用情報)
        Me.table人名簿 = New 人名簿DataTable()
        MyBase.Tables.Add(Me.table人名簿)
        Me.table性別 = New 性別DataTable()
        MyBase.Tables.Add(Me.table性別)
        Me.table請求書 = New 請求書DataTable()
        MyBase.Tables.Add(Me.table請求書)
        Me.table大正年号 = New 大正年号DataTable()
        MyBase.Tables.Add(Me.table大正年号)
        Me.table地域区分 = New 地域区分DataTable()
        MyBase.Tables.Add(Me.table地域区分)
        Me.table帳票一覧 = New 帳票一覧DataTable()
        MyBase.Tables.Add(Me.table帳票一覧)
        Me.table帳票一覧1 = New 帳票一覧1DataTable()
        MyBase.Tables.Add(Me.table帳票一覧1)
        Me.table貼り付けエラー = New 貼り付けエラーDataTable()
        MyBase.Tables.Add(Me.table貼り付けエラー)
        Me.table特定診療費 = New 特定診療費DataTable()
        MyBase.Tables.Add(Me.table特定診療費)
        Me._table特定診療費_特別療養費情報 = New _特定診療費_特別療養費情報DataTable()
        MyBase.Tables.Add(Me._table特定診療費_特別療養費情報)
        Me.table特定診療費1 = New 特定診療費1DataTable()
        MyBase.Tables.Add(Me.table特定診療費1)
        Me.table特定診療費情報 = New 特定診療費情報DataTable()
        MyBase.Tables.Add(Me.table特定診療費情報)
        Me.table特定入所者介護サービス費用情報 = New 特定入所者介護サービス費用情報DataTable()
        MyBase.Tables.Add(Me.table特定入所者介護サービス費用情報)
        Me.table編集対象 = New 編集対象DataTable()
        MyBase.Tables.Add(Me.table編集対象)
        Me.table明細情報 = New 明細情報DataTable()
        MyBase.Tables.Add(Me.table明細情報)
        Me.table明治年号 = New 明治年号DataTable()
        MyBase.Tables.Add(Me.table明治年号)
        Me.table郵便番号 = New 郵便番号DataTable()
        MyBase.Tables.Add(Me.table郵便番号)
        Me.table様式第一 = New 様式第一DataTable()
        MyBase.Tables.Add(Me.table様式第一)
        Me.table様式第九 = New 様式第九DataTable()
        MyBase.Tables.Add(Me.table様式第九)
        Me.table様式第五 = New 様式第五DataTable()
        MyBase.Tables.Add(Me.table様式第五)
        Me.table様式第三 = New 様式第三DataTable()
        MyBase.Tables.Add(Me.table様式第三)
        Me.table様式第四 = New 様式第四DataTable()
        MyBase.Tables.Add(Me.table様式第四)
        Me.table様式第七 = New 様式第七DataTable()
        MyBase.Tables.Add(Me.table様式第七)
        Me.table様式第七_Old = New 様式第七_OldDataTable()
        MyBase.Tables.Add(Me.table様式第七_Old)
        Me.table様式第七の三 = New 様式第七の三DataTable()
        MyBase.Tables.Add(Me.table様式第七の三)
        Me.table様式第七の二 = New 様式第七の二DataTable()
        MyBase.Tables.Add(Me.table様式第七の二)
        Me.table様式第七の二_Old = New 様式第七の二_OldDataTable()
        MyBase.Tables.Add(Me.table様式第七の二_Old)
        Me.table様式第十 = New 様式第十DataTable()
        MyBase.Tables.Add(Me.table様式第十)
        Me.table様式第二 = New 様式第二DataTable()
        MyBase.Tables.Add(Me.table様式第二)
        Me.table様式第二の三 = New 様式第二の三DataTable()
        MyBase.Tables.Add(Me.table様式第二の三)
        Me.table様式第八 = New 様式第八DataTable()
        MyBase.Tables.Add(Me.table様式第八)
        Me.table様式第六 = New 様式第六DataTable()
        MyBase.Tables.Add(Me.table様式第六)
        Me.table利用者負担段階区分 = New 利用者負担段階区分DataTable()
        MyBase.Tables.Add(Me.table利用者負担段階区分)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeLogin() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeSwitchboard_Items() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeYUBIN() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeZIPJIS() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializezstblDeleteOrder() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializezstblPreloadForms() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeサービス提供事業者() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeサービス提供票() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeサービス提供票11() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeサービス提供票Old() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeデータの競合() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeヘルプ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeヘルプ検索() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeメールアドレス() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護サービスマスタ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護の種類() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護の種類Original() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護記録サブ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護記録マスタ() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護給付費請求書情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護給付費請求書別紙情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護給付費請求明細書情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護給付費単位数サービスコード() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護区分() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護支援事業者() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護報酬割引率() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize介護予防日常生活支援総合事業請求書情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize基本情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize級地区分() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize級地区分1() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize級地区分2() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize級地区分別単位単価() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize給付管理票情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize給付管理票総括票情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize居住環境() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize共通項目() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize緊急時施設療養情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize区分支給限度基準額() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize公費給付() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize刻み数() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize事業者登録() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize時間帯() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize自費支出記録() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize実施年月() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize社会福祉法人軽減額情報() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize種類支給限度額() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize種類支給限度基準額() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerialize集計情報() As Boolean
        Return False
    End Function

End Class
