Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLogin = CType(MyBase.Tables("Login"),LoginDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogin) Is Nothing) Then
                Me.tableLogin.InitVars
            End If
        End If
        Me.tableSwitchboard_Items = CType(MyBase.Tables("Switchboard Items"),Switchboard_ItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSwitchboard_Items) Is Nothing) Then
                Me.tableSwitchboard_Items.InitVars
            End If
        End If
        Me.tableYUBIN = CType(MyBase.Tables("YUBIN"),YUBINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableYUBIN) Is Nothing) Then
                Me.tableYUBIN.InitVars
            End If
        End If
        Me.tableZIPJIS = CType(MyBase.Tables("ZIPJIS"),ZIPJISDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZIPJIS) Is Nothing) Then
                Me.tableZIPJIS.InitVars
            End If
        End If
        Me.tablezstblDeleteOrder = CType(MyBase.Tables("zstblDeleteOrder"),zstblDeleteOrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablezstblDeleteOrder) Is Nothing) Then
                Me.tablezstblDeleteOrder.InitVars
            End If
        End If
        Me.tablezstblPreloadForms = CType(MyBase.Tables("zstblPreloadForms"),zstblPreloadFormsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablezstblPreloadForms) Is Nothing) Then
                Me.tablezstblPreloadForms.InitVars
            End If
        End If
        Me.tableサービス提供事業者 = CType(MyBase.Tables("サービス提供事業者"),サービス提供事業者DataTable)
        If (initTable = true) Then
            If (Not (Me.tableサービス提供事業者) Is Nothing) Then
                Me.tableサービス提供事業者.InitVars
            End If
        End If
        Me.tableサービス提供票 = CType(MyBase.Tables("サービス提供票"),サービス提供票DataTable)
        If (initTable = true) Then
            If (Not (Me.tableサービス提供票) Is Nothing) Then
                Me.tableサービス提供票.InitVars
            End If
        End If
        Me.tableサービス提供票11 = CType(MyBase.Tables("サービス提供票11"),サービス提供票11DataTable)
        If (initTable = true) Then
            If (Not (Me.tableサービス提供票11) Is Nothing) Then
                Me.tableサービス提供票11.InitVars
            End If
        End If
        Me.tableサービス提供票Old = CType(MyBase.Tables("サービス提供票Old"),サービス提供票OldDataTable)
        If (initTable = true) Then
            If (Not (Me.tableサービス提供票Old) Is Nothing) Then
                Me.tableサービス提供票Old.InitVars
            End If
        End If
        Me.tableデータの競合 = CType(MyBase.Tables("データの競合"),データの競合DataTable)
        If (initTable = true) Then
            If (Not (Me.tableデータの競合) Is Nothing) Then
                Me.tableデータの競合.InitVars
            End If
        End If
        Me.tableヘルプ = CType(MyBase.Tables("ヘルプ"),ヘルプDataTable)
        If (initTable = true) Then
            If (Not (Me.tableヘルプ) Is Nothing) Then
                Me.tableヘルプ.InitVars
            End If
        End If
        Me.tableヘルプ検索 = CType(MyBase.Tables("ヘルプ検索"),ヘルプ検索DataTable)
        If (initTable = true) Then
            If (Not (Me.tableヘルプ検索) Is Nothing) Then
                Me.tableヘルプ検索.InitVars
            End If
        End If
        Me.tableメールアドレス = CType(MyBase.Tables("メールアドレス"),メールアドレスDataTable)
        If (initTable = true) Then
            If (Not (Me.tableメールアドレス) Is Nothing) Then
                Me.tableメールアドレス.InitVars
            End If
        End If
        Me.table介護サービスマスタ = CType(MyBase.Tables("介護サービスマスタ"),介護サービスマスタDataTable)
        If (initTable = true) Then
            If (Not (Me.table介護サービスマスタ) Is Nothing) Then
                Me.table介護サービスマスタ.InitVars
            End If
        End If
        Me.table介護の種類 = CType(MyBase.Tables("介護の種類"),介護の種類DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護の種類) Is Nothing) Then
                Me.table介護の種類.InitVars
            End If
        End If
        Me.table介護の種類Original = CType(MyBase.Tables("介護の種類Original"),介護の種類OriginalDataTable)
        If (initTable = true) Then
            If (Not (Me.table介護の種類Original) Is Nothing) Then
                Me.table介護の種類Original.InitVars
            End If
        End If
        Me.table介護記録サブ = CType(MyBase.Tables("介護記録サブ"),介護記録サブDataTable)
        If (initTable = true) Then
            If (Not (Me.table介護記録サブ) Is Nothing) Then
                Me.table介護記録サブ.InitVars
            End If
        End If
        Me.table介護記録マスタ = CType(MyBase.Tables("介護記録マスタ"),介護記録マスタDataTable)
        If (initTable = true) Then
            If (Not (Me.table介護記録マスタ) Is Nothing) Then
                Me.table介護記録マスタ.InitVars
            End If
        End If
        Me.table介護給付費請求書情報 = CType(MyBase.Tables("介護給付費請求書情報"),介護給付費請求書情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護給付費請求書情報) Is Nothing) Then
                Me.table介護給付費請求書情報.InitVars
            End If
        End If
        Me.table介護給付費請求書別紙情報 = CType(MyBase.Tables("介護給付費請求書別紙情報"),介護給付費請求書別紙情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護給付費請求書別紙情報) Is Nothing) Then
                Me.table介護給付費請求書別紙情報.InitVars
            End If
        End If
        Me.table介護給付費請求明細書情報 = CType(MyBase.Tables("介護給付費請求明細書情報"),介護給付費請求明細書情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護給付費請求明細書情報) Is Nothing) Then
                Me.table介護給付費請求明細書情報.InitVars
            End If
        End If
        Me.table介護給付費単位数サービスコード = CType(MyBase.Tables("介護給付費単位数サービスコード"),介護給付費単位数サービスコードDataTable)
        If (initTable = true) Then
            If (Not (Me.table介護給付費単位数サービスコード) Is Nothing) Then
                Me.table介護給付費単位数サービスコード.InitVars
            End If
        End If
        Me.table介護区分 = CType(MyBase.Tables("介護区分"),介護区分DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護区分) Is Nothing) Then
                Me.table介護区分.InitVars
            End If
        End If
        Me.table介護支援事業者 = CType(MyBase.Tables("介護支援事業者"),介護支援事業者DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護支援事業者) Is Nothing) Then
                Me.table介護支援事業者.InitVars
            End If
        End If
        Me.table介護報酬割引率 = CType(MyBase.Tables("介護報酬割引率"),介護報酬割引率DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護報酬割引率) Is Nothing) Then
                Me.table介護報酬割引率.InitVars
            End If
        End If
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 = CType(MyBase.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報"),介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報) Is Nothing) Then
                Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.InitVars
            End If
        End If
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 = CType(MyBase.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報"),介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報) Is Nothing) Then
                Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.InitVars
            End If
        End If
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 = CType(MyBase.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報"),介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報) Is Nothing) Then
                Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.InitVars
            End If
        End If
        Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 = CType(MyBase.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例"),介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例) Is Nothing) Then
                Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.InitVars
            End If
        End If
        Me.table介護予防日常生活支援総合事業請求書情報 = CType(MyBase.Tables("介護予防日常生活支援総合事業請求書情報"),介護予防日常生活支援総合事業請求書情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table介護予防日常生活支援総合事業請求書情報) Is Nothing) Then
                Me.table介護予防日常生活支援総合事業請求書情報.InitVars
            End If
        End If
        Me.table基本情報 = CType(MyBase.Tables("基本情報"),基本情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table基本情報) Is Nothing) Then
                Me.table基本情報.InitVars
            End If
        End If
        Me.table級地区分 = CType(MyBase.Tables("級地区分"),級地区分DataTable)
        If (initTable = true) Then
            If (Not (Me.table級地区分) Is Nothing) Then
                Me.table級地区分.InitVars
            End If
        End If
        Me.table級地区分1 = CType(MyBase.Tables("級地区分1"),級地区分1DataTable)
        If (initTable = true) Then
            If (Not (Me.table級地区分1) Is Nothing) Then
                Me.table級地区分1.InitVars
            End If
        End If
        Me.table級地区分2 = CType(MyBase.Tables("級地区分2"),級地区分2DataTable)
        If (initTable = true) Then
            If (Not (Me.table級地区分2) Is Nothing) Then
                Me.table級地区分2.InitVars
            End If
        End If
        Me.table級地区分別単位単価 = CType(MyBase.Tables("級地区分別単位単価"),級地区分別単位単価DataTable)
        If (initTable = true) Then
            If (Not (Me.table級地区分別単位単価) Is Nothing) Then
                Me.table級地区分別単位単価.InitVars
            End If
        End If
        Me.table給付管理票情報 = CType(MyBase.Tables("給付管理票情報"),給付管理票情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table給付管理票情報) Is Nothing) Then
                Me.table給付管理票情報.InitVars
            End If
        End If
        Me.table給付管理票総括票情報 = CType(MyBase.Tables("給付管理票総括票情報"),給付管理票総括票情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table給付管理票総括票情報) Is Nothing) Then
                Me.table給付管理票総括票情報.InitVars
            End If
        End If
        Me.table居住環境 = CType(MyBase.Tables("居住環境"),居住環境DataTable)
        If (initTable = true) Then
            If (Not (Me.table居住環境) Is Nothing) Then
                Me.table居住環境.InitVars
            End If
        End If
        Me.table共通項目 = CType(MyBase.Tables("共通項目"),共通項目DataTable)
        If (initTable = true) Then
            If (Not (Me.table共通項目) Is Nothing) Then
                Me.table共通項目.InitVars
            End If
        End If
        Me.table緊急時施設療養情報 = CType(MyBase.Tables("緊急時施設療養情報"),緊急時施設療養情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table緊急時施設療養情報) Is Nothing) Then
                Me.table緊急時施設療養情報.InitVars
            End If
        End If
        Me.table区分支給限度基準額 = CType(MyBase.Tables("区分支給限度基準額"),区分支給限度基準額DataTable)
        If (initTable = true) Then
            If (Not (Me.table区分支給限度基準額) Is Nothing) Then
                Me.table区分支給限度基準額.InitVars
            End If
        End If
        Me.table公費給付 = CType(MyBase.Tables("公費給付"),公費給付DataTable)
        If (initTable = true) Then
            If (Not (Me.table公費給付) Is Nothing) Then
                Me.table公費給付.InitVars
            End If
        End If
        Me.table刻み数 = CType(MyBase.Tables("刻み数"),刻み数DataTable)
        If (initTable = true) Then
            If (Not (Me.table刻み数) Is Nothing) Then
                Me.table刻み数.InitVars
            End If
        End If
        Me.table事業者登録 = CType(MyBase.Tables("事業者登録"),事業者登録DataTable)
        If (initTable = true) Then
            If (Not (Me.table事業者登録) Is Nothing) Then
                Me.table事業者登録.InitVars
            End If
        End If
        Me.table時間帯 = CType(MyBase.Tables("時間帯"),時間帯DataTable)
        If (initTable = true) Then
            If (Not (Me.table時間帯) Is Nothing) Then
                Me.table時間帯.InitVars
            End If
        End If
        Me.table自費支出記録 = CType(MyBase.Tables("自費支出記録"),自費支出記録DataTable)
        If (initTable = true) Then
            If (Not (Me.table自費支出記録) Is Nothing) Then
                Me.table自費支出記録.InitVars
            End If
        End If
        Me.table実施年月 = CType(MyBase.Tables("実施年月"),実施年月DataTable)
        If (initTable = true) Then
            If (Not (Me.table実施年月) Is Nothing) Then
                Me.table実施年月.InitVars
            End If
        End If
        Me.table社会福祉法人軽減額情報 = CType(MyBase.Tables("社会福祉法人軽減額情報"),社会福祉法人軽減額情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table社会福祉法人軽減額情報) Is Nothing) Then
                Me.table社会福祉法人軽減額情報.InitVars
            End If
        End If
        Me.table種類支給限度額 = CType(MyBase.Tables("種類支給限度額"),種類支給限度額DataTable)
        If (initTable = true) Then
            If (Not (Me.table種類支給限度額) Is Nothing) Then
                Me.table種類支給限度額.InitVars
            End If
        End If
        Me.table種類支給限度基準額 = CType(MyBase.Tables("種類支給限度基準額"),種類支給限度基準額DataTable)
        If (initTable = true) Then
            If (Not (Me.table種類支給限度基準額) Is Nothing) Then
                Me.table種類支給限度基準額.InitVars
            End If
        End If
        Me.table集計情報 = CType(MyBase.Tables("集計情報"),集計情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table集計情報) Is Nothing) Then
                Me.table集計情報.InitVars
            End If
        End If
        Me.table昭和年号 = CType(MyBase.Tables("昭和年号"),昭和年号DataTable)
        If (initTable = true) Then
            If (Not (Me.table昭和年号) Is Nothing) Then
                Me.table昭和年号.InitVars
            End If
        End If
        Me.table食事費用 = CType(MyBase.Tables("食事費用"),食事費用DataTable)
        If (initTable = true) Then
            If (Not (Me.table食事費用) Is Nothing) Then
                Me.table食事費用.InitVars
            End If
        End If
        Me.table食事費用情報 = CType(MyBase.Tables("食事費用情報"),食事費用情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table食事費用情報) Is Nothing) Then
                Me.table食事費用情報.InitVars
            End If
        End If
        Me.table人名簿 = CType(MyBase.Tables("人名簿"),人名簿DataTable)
        If (initTable = true) Then
            If (Not (Me.table人名簿) Is Nothing) Then
                Me.table人名簿.InitVars
            End If
        End If
        Me.table性別 = CType(MyBase.Tables("性別"),性別DataTable)
        If (initTable = true) Then
            If (Not (Me.table性別) Is Nothing) Then
                Me.table性別.InitVars
            End If
        End If
        Me.table請求書 = CType(MyBase.Tables("請求書"),請求書DataTable)
        If (initTable = true) Then
            If (Not (Me.table請求書) Is Nothing) Then
                Me.table請求書.InitVars
            End If
        End If
        Me.table大正年号 = CType(MyBase.Tables("大正年号"),大正年号DataTable)
        If (initTable = true) Then
            If (Not (Me.table大正年号) Is Nothing) Then
                Me.table大正年号.InitVars
            End If
        End If
        Me.table地域区分 = CType(MyBase.Tables("地域区分"),地域区分DataTable)
        If (initTable = true) Then
            If (Not (Me.table地域区分) Is Nothing) Then
                Me.table地域区分.InitVars
            End If
        End If
        Me.table帳票一覧 = CType(MyBase.Tables("帳票一覧"),帳票一覧DataTable)
        If (initTable = true) Then
            If (Not (Me.table帳票一覧) Is Nothing) Then
                Me.table帳票一覧.InitVars
            End If
        End If
        Me.table帳票一覧1 = CType(MyBase.Tables("帳票一覧1"),帳票一覧1DataTable)
        If (initTable = true) Then
            If (Not (Me.table帳票一覧1) Is Nothing) Then
                Me.table帳票一覧1.InitVars
            End If
        End If
        Me.table貼り付けエラー = CType(MyBase.Tables("貼り付けエラー"),貼り付けエラーDataTable)
        If (initTable = true) Then
            If (Not (Me.table貼り付けエラー) Is Nothing) Then
                Me.table貼り付けエラー.InitVars
            End If
        End If
        Me.table特定診療費 = CType(MyBase.Tables("特定診療費"),特定診療費DataTable)
        If (initTable = true) Then
            If (Not (Me.table特定診療費) Is Nothing) Then
                Me.table特定診療費.InitVars
            End If
        End If
        Me._table特定診療費_特別療養費情報 = CType(MyBase.Tables("特定診療費・特別療養費情報"),_特定診療費_特別療養費情報DataTable)
        If (initTable = true) Then
            If (Not (Me._table特定診療費_特別療養費情報) Is Nothing) Then
                Me._table特定診療費_特別療養費情報.InitVars
            End If
        End If
        Me.table特定診療費1 = CType(MyBase.Tables("特定診療費1"),特定診療費1DataTable)
        If (initTable = true) Then
            If (Not (Me.table特定診療費1) Is Nothing) Then
                Me.table特定診療費1.InitVars
            End If
        End If
        Me.table特定診療費情報 = CType(MyBase.Tables("特定診療費情報"),特定診療費情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table特定診療費情報) Is Nothing) Then
                Me.table特定診療費情報.InitVars
            End If
        End If
        Me.table特定入所者介護サービス費用情報 = CType(MyBase.Tables("特定入所者介護サービス費用情報"),特定入所者介護サービス費用情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table特定入所者介護サービス費用情報) Is Nothing) Then
                Me.table特定入所者介護サービス費用情報.InitVars
            End If
        End If
        Me.table編集対象 = CType(MyBase.Tables("編集対象"),編集対象DataTable)
        If (initTable = true) Then
            If (Not (Me.table編集対象) Is Nothing) Then
                Me.table編集対象.InitVars
            End If
        End If
        Me.table明細情報 = CType(MyBase.Tables("明細情報"),明細情報DataTable)
        If (initTable = true) Then
            If (Not (Me.table明細情報) Is Nothing) Then
                Me.table明細情報.InitVars
            End If
        End If
        Me.table明治年号 = CType(MyBase.Tables("明治年号"),明治年号DataTable)
        If (initTable = true) Then
            If (Not (Me.table明治年号) Is Nothing) Then
                Me.table明治年号.InitVars
            End If
        End If
        Me.table郵便番号 = CType(MyBase.Tables("郵便番号"),郵便番号DataTable)
        If (initTable = true) Then
            If (Not (Me.table郵便番号) Is Nothing) Then
                Me.table郵便番号.InitVars
            End If
        End If
        Me.table様式第一 = CType(MyBase.Tables("様式第一"),様式第一DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第一) Is Nothing) Then
                Me.table様式第一.InitVars
            End If
        End If
        Me.table様式第九 = CType(MyBase.Tables("様式第九"),様式第九DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第九) Is Nothing) Then
                Me.table様式第九.InitVars
            End If
        End If
        Me.table様式第五 = CType(MyBase.Tables("様式第五"),様式第五DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第五) Is Nothing) Then
                Me.table様式第五.InitVars
            End If
        End If
        Me.table様式第三 = CType(MyBase.Tables("様式第三"),様式第三DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第三) Is Nothing) Then
                Me.table様式第三.InitVars
            End If
        End If
        Me.table様式第四 = CType(MyBase.Tables("様式第四"),様式第四DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第四) Is Nothing) Then
                Me.table様式第四.InitVars
            End If
        End If
        Me.table様式第七 = CType(MyBase.Tables("様式第七"),様式第七DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第七) Is Nothing) Then
                Me.table様式第七.InitVars
            End If
        End If
        Me.table様式第七_Old = CType(MyBase.Tables("様式第七_Old"),様式第七_OldDataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第七_Old) Is Nothing) Then
                Me.table様式第七_Old.InitVars
            End If
        End If
        Me.table様式第七の三 = CType(MyBase.Tables("様式第七の三"),様式第七の三DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第七の三) Is Nothing) Then
                Me.table様式第七の三.InitVars
            End If
        End If
        Me.table様式第七の二 = CType(MyBase.Tables("様式第七の二"),様式第七の二DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第七の二) Is Nothing) Then
                Me.table様式第七の二.InitVars
            End If
        End If
        Me.table様式第七の二_Old = CType(MyBase.Tables("様式第七の二_Old"),様式第七の二_OldDataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第七の二_Old) Is Nothing) Then
                Me.table様式第七の二_Old.InitVars
            End If
        End If
        Me.table様式第十 = CType(MyBase.Tables("様式第十"),様式第十DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第十) Is Nothing) Then
                Me.table様式第十.InitVars
            End If
        End If
        Me.table様式第二 = CType(MyBase.Tables("様式第二"),様式第二DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第二) Is Nothing) Then
                Me.table様式第二.InitVars
            End If
        End If
        Me.table様式第二の三 = CType(MyBase.Tables("様式第二の三"),様式第二の三DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第二の三) Is Nothing) Then
                Me.table様式第二の三.InitVars
            End If
        End If
        Me.table様式第八 = CType(MyBase.Tables("様式第八"),様式第八DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第八) Is Nothing) Then
                Me.table様式第八.InitVars
            End If
        End If
        Me.table様式第六 = CType(MyBase.Tables("様式第六"),様式第六DataTable)
        If (initTable = true) Then
            If (Not (Me.table様式第六) Is Nothing) Then
                Me.table様式第六.InitVars
            End If
        End If
        Me.table利用者負担段階区分 = CType(MyBase.Tables("利用者負担段階区分"),利用者負担段階区分DataTable)
        If (initTable = true) Then
            If (Not (Me.table利用者負担段階区分) Is Nothing) Then
                Me.table利用者負担段階区分.InitVars
            End If
        End If
    End Sub
    
End Class
