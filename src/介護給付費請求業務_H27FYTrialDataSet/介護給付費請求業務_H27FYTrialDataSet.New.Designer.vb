'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("介護給付費請求業務_H27FYTrialDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLogin As LoginDataTable
    
    Private tableSwitchboard_Items As Switchboard_ItemsDataTable
    
    Private tableYUBIN As YUBINDataTable
    
    Private tableZIPJIS As ZIPJISDataTable
    
    Private tablezstblDeleteOrder As zstblDeleteOrderDataTable
    
    Private tablezstblPreloadForms As zstblPreloadFormsDataTable
    
    Private tableサービス提供事業者 As サービス提供事業者DataTable
    
    Private tableサービス提供票 As サービス提供票DataTable
    
    Private tableサービス提供票11 As サービス提供票11DataTable
    
    Private tableサービス提供票Old As サービス提供票OldDataTable
    
    Private tableデータの競合 As データの競合DataTable
    
    Private tableヘルプ As ヘルプDataTable
    
    Private tableヘルプ検索 As ヘルプ検索DataTable
    
    Private tableメールアドレス As メールアドレスDataTable
    
    Private table介護サービスマスタ As 介護サービスマスタDataTable
    
    Private table介護の種類 As 介護の種類DataTable
    
    Private table介護の種類Original As 介護の種類OriginalDataTable
    
    Private table介護記録サブ As 介護記録サブDataTable
    
    Private table介護記録マスタ As 介護記録マスタDataTable
    
    Private table介護給付費請求書情報 As 介護給付費請求書情報DataTable
    
    Private table介護給付費請求書別紙情報 As 介護給付費請求書別紙情報DataTable
    
    Private table介護給付費請求明細書情報 As 介護給付費請求明細書情報DataTable
    
    Private table介護給付費単位数サービスコード As 介護給付費単位数サービスコードDataTable
    
    Private table介護区分 As 介護区分DataTable
    
    Private table介護支援事業者 As 介護支援事業者DataTable
    
    Private table介護報酬割引率 As 介護報酬割引率DataTable
    
    Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable
    
    Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable
    
    Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable
    
    Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable
    
    Private table介護予防日常生活支援総合事業請求書情報 As 介護予防日常生活支援総合事業請求書情報DataTable
    
    Private table基本情報 As 基本情報DataTable
    
    Private table級地区分 As 級地区分DataTable
    
    Private table級地区分1 As 級地区分1DataTable
    
    Private table級地区分2 As 級地区分2DataTable
    
    Private table級地区分別単位単価 As 級地区分別単位単価DataTable
    
    Private table給付管理票情報 As 給付管理票情報DataTable
    
    Private table給付管理票総括票情報 As 給付管理票総括票情報DataTable
    
    Private table居住環境 As 居住環境DataTable
    
    Private table共通項目 As 共通項目DataTable
    
    Private table緊急時施設療養情報 As 緊急時施設療養情報DataTable
    
    Private table区分支給限度基準額 As 区分支給限度基準額DataTable
    
    Private table公費給付 As 公費給付DataTable
    
    Private table刻み数 As 刻み数DataTable
    
    Private table事業者登録 As 事業者登録DataTable
    
    Private table時間帯 As 時間帯DataTable
    
    Private table自費支出記録 As 自費支出記録DataTable
    
    Private table実施年月 As 実施年月DataTable
    
    Private table社会福祉法人軽減額情報 As 社会福祉法人軽減額情報DataTable
    
    Private table種類支給限度額 As 種類支給限度額DataTable
    
    Private table種類支給限度基準額 As 種類支給限度基準額DataTable
    
    Private table集計情報 As 集計情報DataTable
    
    Private table昭和年号 As 昭和年号DataTable
    
    Private table食事費用 As 食事費用DataTable
    
    Private table食事費用情報 As 食事費用情報DataTable
    
    Private table人名簿 As 人名簿DataTable
    
    Private table性別 As 性別DataTable
    
    Private table請求書 As 請求書DataTable
    
    Private table大正年号 As 大正年号DataTable
    
    Private table地域区分 As 地域区分DataTable
    
    Private table帳票一覧 As 帳票一覧DataTable
    
    Private table帳票一覧1 As 帳票一覧1DataTable
    
    Private table貼り付けエラー As 貼り付けエラーDataTable
    
    Private table特定診療費 As 特定診療費DataTable
    
    Private _table特定診療費_特別療養費情報 As _特定診療費_特別療養費情報DataTable
    
    Private table特定診療費1 As 特定診療費1DataTable
    
    Private table特定診療費情報 As 特定診療費情報DataTable
    
    Private table特定入所者介護サービス費用情報 As 特定入所者介護サービス費用情報DataTable
    
    Private table編集対象 As 編集対象DataTable
    
    Private table明細情報 As 明細情報DataTable
    
    Private table明治年号 As 明治年号DataTable
    
    Private table郵便番号 As 郵便番号DataTable
    
    Private table様式第一 As 様式第一DataTable
    
    Private table様式第九 As 様式第九DataTable
    
    Private table様式第五 As 様式第五DataTable
    
    Private table様式第三 As 様式第三DataTable
    
    Private table様式第四 As 様式第四DataTable
    
    Private table様式第七 As 様式第七DataTable
    
    Private table様式第七_Old As 様式第七_OldDataTable
    
    Private table様式第七の三 As 様式第七の三DataTable
    
    Private table様式第七の二 As 様式第七の二DataTable
    
    Private table様式第七の二_Old As 様式第七の二_OldDataTable
    
    Private table様式第十 As 様式第十DataTable
    
    Private table様式第二 As 様式第二DataTable
    
    Private table様式第二の三 As 様式第二の三DataTable
    
    Private table様式第八 As 様式第八DataTable
    
    Private table様式第六 As 様式第六DataTable
    
    Private table利用者負担段階区分 As 利用者負担段階区分DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
End Class
