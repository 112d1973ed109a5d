Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Login")) Is Nothing) Then
                MyBase.Tables.Add(New LoginDataTable(ds.Tables("Login")))
            End If
            If (Not (ds.Tables("Switchboard Items")) Is Nothing) Then
                MyBase.Tables.Add(New Switchboard_ItemsDataTable(ds.Tables("Switchboard Items")))
            End If
            If (Not (ds.Tables("YUBIN")) Is Nothing) Then
                MyBase.Tables.Add(New YUBINDataTable(ds.Tables("YUBIN")))
            End If
            If (Not (ds.Tables("ZIPJIS")) Is Nothing) Then
                MyBase.Tables.Add(New ZIPJISDataTable(ds.Tables("ZIPJIS")))
            End If
            If (Not (ds.Tables("zstblDeleteOrder")) Is Nothing) Then
                MyBase.Tables.Add(New zstblDeleteOrderDataTable(ds.Tables("zstblDeleteOrder")))
            End If
            If (Not (ds.Tables("zstblPreloadForms")) Is Nothing) Then
                MyBase.Tables.Add(New zstblPreloadFormsDataTable(ds.Tables("zstblPreloadForms")))
            End If
            If (Not (ds.Tables("サービス提供事業者")) Is Nothing) Then
                MyBase.Tables.Add(New サービス提供事業者DataTable(ds.Tables("サービス提供事業者")))
            End If
            If (Not (ds.Tables("サービス提供票")) Is Nothing) Then
                MyBase.Tables.Add(New サービス提供票DataTable(ds.Tables("サービス提供票")))
            End If
            If (Not (ds.Tables("サービス提供票11")) Is Nothing) Then
                MyBase.Tables.Add(New サービス提供票11DataTable(ds.Tables("サービス提供票11")))
            End If
            If (Not (ds.Tables("サービス提供票Old")) Is Nothing) Then
                MyBase.Tables.Add(New サービス提供票OldDataTable(ds.Tables("サービス提供票Old")))
            End If
            If (Not (ds.Tables("データの競合")) Is Nothing) Then
                MyBase.Tables.Add(New データの競合DataTable(ds.Tables("データの競合")))
            End If
            If (Not (ds.Tables("ヘルプ")) Is Nothing) Then
                MyBase.Tables.Add(New ヘルプDataTable(ds.Tables("ヘルプ")))
            End If
            If (Not (ds.Tables("ヘルプ検索")) Is Nothing) Then
                MyBase.Tables.Add(New ヘルプ検索DataTable(ds.Tables("ヘルプ検索")))
            End If
            If (Not (ds.Tables("メールアドレス")) Is Nothing) Then
                MyBase.Tables.Add(New メールアドレスDataTable(ds.Tables("メールアドレス")))
            End If
            If (Not (ds.Tables("介護サービスマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New 介護サービスマスタDataTable(ds.Tables("介護サービスマスタ")))
            End If
            If (Not (ds.Tables("介護の種類")) Is Nothing) Then
                MyBase.Tables.Add(New 介護の種類DataTable(ds.Tables("介護の種類")))
            End If
            If (Not (ds.Tables("介護の種類Original")) Is Nothing) Then
                MyBase.Tables.Add(New 介護の種類OriginalDataTable(ds.Tables("介護の種類Original")))
            End If
            If (Not (ds.Tables("介護記録サブ")) Is Nothing) Then
                MyBase.Tables.Add(New 介護記録サブDataTable(ds.Tables("介護記録サブ")))
            End If
            If (Not (ds.Tables("介護記録マスタ")) Is Nothing) Then
                MyBase.Tables.Add(New 介護記録マスタDataTable(ds.Tables("介護記録マスタ")))
            End If
            If (Not (ds.Tables("介護給付費請求書情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護給付費請求書情報DataTable(ds.Tables("介護給付費請求書情報")))
            End If
            If (Not (ds.Tables("介護給付費請求書別紙情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護給付費請求書別紙情報DataTable(ds.Tables("介護給付費請求書別紙情報")))
            End If
            If (Not (ds.Tables("介護給付費請求明細書情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護給付費請求明細書情報DataTable(ds.Tables("介護給付費請求明細書情報")))
            End If
            If (Not (ds.Tables("介護給付費単位数サービスコード")) Is Nothing) Then
                MyBase.Tables.Add(New 介護給付費単位数サービスコードDataTable(ds.Tables("介護給付費単位数サービスコード")))
            End If
            If (Not (ds.Tables("介護区分")) Is Nothing) Then
                MyBase.Tables.Add(New 介護区分DataTable(ds.Tables("介護区分")))
            End If
            If (Not (ds.Tables("介護支援事業者")) Is Nothing) Then
                MyBase.Tables.Add(New 介護支援事業者DataTable(ds.Tables("介護支援事業者")))
            End If
            If (Not (ds.Tables("介護報酬割引率")) Is Nothing) Then
                MyBase.Tables.Add(New 介護報酬割引率DataTable(ds.Tables("介護報酬割引率")))
            End If
            If (Not (ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable(ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報")))
            End If
            If (Not (ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable(ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報")))
            End If
            If (Not (ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable(ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報")))
            End If
            If (Not (ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例")) Is Nothing) Then
                MyBase.Tables.Add(New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable(ds.Tables("介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例")))
            End If
            If (Not (ds.Tables("介護予防日常生活支援総合事業請求書情報")) Is Nothing) Then
                MyBase.Tables.Add(New 介護予防日常生活支援総合事業請求書情報DataTable(ds.Tables("介護予防日常生活支援総合事業請求書情報")))
            End If
            If (Not (ds.Tables("基本情報")) Is Nothing) Then
                MyBase.Tables.Add(New 基本情報DataTable(ds.Tables("基本情報")))
            End If
            If (Not (ds.Tables("級地区分")) Is Nothing) Then
                MyBase.Tables.Add(New 級地区分DataTable(ds.Tables("級地区分")))
            End If
            If (Not (ds.Tables("級地区分1")) Is Nothing) Then
                MyBase.Tables.Add(New 級地区分1DataTable(ds.Tables("級地区分1")))
            End If
            If (Not (ds.Tables("級地区分2")) Is Nothing) Then
                MyBase.Tables.Add(New 級地区分2DataTable(ds.Tables("級地区分2")))
            End If
            If (Not (ds.Tables("級地区分別単位単価")) Is Nothing) Then
                MyBase.Tables.Add(New 級地区分別単位単価DataTable(ds.Tables("級地区分別単位単価")))
            End If
            If (Not (ds.Tables("給付管理票情報")) Is Nothing) Then
                MyBase.Tables.Add(New 給付管理票情報DataTable(ds.Tables("給付管理票情報")))
            End If
            If (Not (ds.Tables("給付管理票総括票情報")) Is Nothing) Then
                MyBase.Tables.Add(New 給付管理票総括票情報DataTable(ds.Tables("給付管理票総括票情報")))
            End If
            If (Not (ds.Tables("居住環境")) Is Nothing) Then
                MyBase.Tables.Add(New 居住環境DataTable(ds.Tables("居住環境")))
            End If
            If (Not (ds.Tables("共通項目")) Is Nothing) Then
                MyBase.Tables.Add(New 共通項目DataTable(ds.Tables("共通項目")))
            End If
            If (Not (ds.Tables("緊急時施設療養情報")) Is Nothing) Then
                MyBase.Tables.Add(New 緊急時施設療養情報DataTable(ds.Tables("緊急時施設療養情報")))
            End If
            If (Not (ds.Tables("区分支給限度基準額")) Is Nothing) Then
                MyBase.Tables.Add(New 区分支給限度基準額DataTable(ds.Tables("区分支給限度基準額")))
            End If
            If (Not (ds.Tables("公費給付")) Is Nothing) Then
                MyBase.Tables.Add(New 公費給付DataTable(ds.Tables("公費給付")))
            End If
            If (Not (ds.Tables("刻み数")) Is Nothing) Then
                MyBase.Tables.Add(New 刻み数DataTable(ds.Tables("刻み数")))
            End If
            If (Not (ds.Tables("事業者登録")) Is Nothing) Then
                MyBase.Tables.Add(New 事業者登録DataTable(ds.Tables("事業者登録")))
            End If
            If (Not (ds.Tables("時間帯")) Is Nothing) Then
                MyBase.Tables.Add(New 時間帯DataTable(ds.Tables("時間帯")))
            End If
            If (Not (ds.Tables("自費支出記録")) Is Nothing) Then
                MyBase.Tables.Add(New 自費支出記録DataTable(ds.Tables("自費支出記録")))
            End If
            If (Not (ds.Tables("実施年月")) Is Nothing) Then
                MyBase.Tables.Add(New 実施年月DataTable(ds.Tables("実施年月")))
            End If
            If (Not (ds.Tables("社会福祉法人軽減額情報")) Is Nothing) Then
                MyBase.Tables.Add(New 社会福祉法人軽減額情報DataTable(ds.Tables("社会福祉法人軽減額情報")))
            End If
            If (Not (ds.Tables("種類支給限度額")) Is Nothing) Then
                MyBase.Tables.Add(New 種類支給限度額DataTable(ds.Tables("種類支給限度額")))
            End If
            If (Not (ds.Tables("種類支給限度基準額")) Is Nothing) Then
                MyBase.Tables.Add(New 種類支給限度基準額DataTable(ds.Tables("種類支給限度基準額")))
            End If
            If (Not (ds.Tables("集計情報")) Is Nothing) Then
                MyBase.Tables.Add(New 集計情報DataTable(ds.Tables("集計情報")))
            End If
            If (Not (ds.Tables("昭和年号")) Is Nothing) Then
                MyBase.Tables.Add(New 昭和年号DataTable(ds.Tables("昭和年号")))
            End If
            If (Not (ds.Tables("食事費用")) Is Nothing) Then
                MyBase.Tables.Add(New 食事費用DataTable(ds.Tables("食事費用")))
            End If
            If (Not (ds.Tables("食事費用情報")) Is Nothing) Then
                MyBase.Tables.Add(New 食事費用情報DataTable(ds.Tables("食事費用情報")))
            End If
            If (Not (ds.Tables("人名簿")) Is Nothing) Then
                MyBase.Tables.Add(New 人名簿DataTable(ds.Tables("人名簿")))
            End If
            If (Not (ds.Tables("性別")) Is Nothing) Then
                MyBase.Tables.Add(New 性別DataTable(ds.Tables("性別")))
            End If
            If (Not (ds.Tables("請求書")) Is Nothing) Then
                MyBase.Tables.Add(New 請求書DataTable(ds.Tables("請求書")))
            End If
            If (Not (ds.Tables("大正年号")) Is Nothing) Then
                MyBase.Tables.Add(New 大正年号DataTable(ds.Tables("大正年号")))
            End If
            If (Not (ds.Tables("地域区分")) Is Nothing) Then
                MyBase.Tables.Add(New 地域区分DataTable(ds.Tables("地域区分")))
            End If
            If (Not (ds.Tables("帳票一覧")) Is Nothing) Then
                MyBase.Tables.Add(New 帳票一覧DataTable(ds.Tables("帳票一覧")))
            End If
            If (Not (ds.Tables("帳票一覧1")) Is Nothing) Then
                MyBase.Tables.Add(New 帳票一覧1DataTable(ds.Tables("帳票一覧1")))
            End If
            If (Not (ds.Tables("貼り付けエラー")) Is Nothing) Then
                MyBase.Tables.Add(New 貼り付けエラーDataTable(ds.Tables("貼り付けエラー")))
            End If
            If (Not (ds.Tables("特定診療費")) Is Nothing) Then
                MyBase.Tables.Add(New 特定診療費DataTable(ds.Tables("特定診療費")))
            End If
            If (Not (ds.Tables("特定診療費・特別療養費情報")) Is Nothing) Then
                MyBase.Tables.Add(New _特定診療費_特別療養費情報DataTable(ds.Tables("特定診療費・特別療養費情報")))
            End If
            If (Not (ds.Tables("特定診療費1")) Is Nothing) Then
                MyBase.Tables.Add(New 特定診療費1DataTable(ds.Tables("特定診療費1")))
            End If
            If (Not (ds.Tables("特定診療費情報")) Is Nothing) Then
                MyBase.Tables.Add(New 特定診療費情報DataTable(ds.Tables("特定診療費情報")))
            End If
            If (Not (ds.Tables("特定入所者介護サービス費用情報")) Is Nothing) Then
                MyBase.Tables.Add(New 特定入所者介護サービス費用情報DataTable(ds.Tables("特定入所者介護サービス費用情報")))
            End If
            If (Not (ds.Tables("編集対象")) Is Nothing) Then
                MyBase.Tables.Add(New 編集対象DataTable(ds.Tables("編集対象")))
            End If
            If (Not (ds.Tables("明細情報")) Is Nothing) Then
                MyBase.Tables.Add(New 明細情報DataTable(ds.Tables("明細情報")))
            End If
            If (Not (ds.Tables("明治年号")) Is Nothing) Then
                MyBase.Tables.Add(New 明治年号DataTable(ds.Tables("明治年号")))
            End If
            If (Not (ds.Tables("郵便番号")) Is Nothing) Then
                MyBase.Tables.Add(New 郵便番号DataTable(ds.Tables("郵便番号")))
            End If
            If (Not (ds.Tables("様式第一")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第一DataTable(ds.Tables("様式第一")))
            End If
            If (Not (ds.Tables("様式第九")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第九DataTable(ds.Tables("様式第九")))
            End If
            If (Not (ds.Tables("様式第五")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第五DataTable(ds.Tables("様式第五")))
            End If
            If (Not (ds.Tables("様式第三")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第三DataTable(ds.Tables("様式第三")))
            End If
            If (Not (ds.Tables("様式第四")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第四DataTable(ds.Tables("様式第四")))
            End If
            If (Not (ds.Tables("様式第七")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第七DataTable(ds.Tables("様式第七")))
            End If
            If (Not (ds.Tables("様式第七_Old")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第七_OldDataTable(ds.Tables("様式第七_Old")))
            End If
            If (Not (ds.Tables("様式第七の三")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第七の三DataTable(ds.Tables("様式第七の三")))
            End If
            If (Not (ds.Tables("様式第七の二")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第七の二DataTable(ds.Tables("様式第七の二")))
            End If
            If (Not (ds.Tables("様式第七の二_Old")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第七の二_OldDataTable(ds.Tables("様式第七の二_Old")))
            End If
            If (Not (ds.Tables("様式第十")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第十DataTable(ds.Tables("様式第十")))
            End If
            If (Not (ds.Tables("様式第二")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第二DataTable(ds.Tables("様式第二")))
            End If
            If (Not (ds.Tables("様式第二の三")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第二の三DataTable(ds.Tables("様式第二の三")))
            End If
            If (Not (ds.Tables("様式第八")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第八DataTable(ds.Tables("様式第八")))
            End If
            If (Not (ds.Tables("様式第六")) Is Nothing) Then
                MyBase.Tables.Add(New 様式第六DataTable(ds.Tables("様式第六")))
            End If
            If (Not (ds.Tables("利用者負担段階区分")) Is Nothing) Then
                MyBase.Tables.Add(New 利用者負担段階区分DataTable(ds.Tables("利用者負担段階区分")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
