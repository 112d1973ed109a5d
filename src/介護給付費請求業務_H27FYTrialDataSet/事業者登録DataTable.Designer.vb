Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録DataTable
        Inherits Global.System.Data.TypedTableBase(Of 事業者登録Row)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 事業者登録Row
            Get
                Return CType(Me.Rows(index),事業者登録Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 事業者登録RowChanging As 事業者登録RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 事業者登録RowChanged As 事業者登録RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 事業者登録RowDeleting As 事業者登録RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 事業者登録RowDeleted As 事業者登録RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add事業者登録Row(ByVal row As 事業者登録Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add事業者登録Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 居宅サービス事業者 As String,  _
                    ByVal 居宅サービス事業所番号 As String,  _
                    ByVal 代表者名 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 所在地 As String,  _
                    ByVal 連絡先 As String,  _
                    ByVal FAX As String,  _
                    ByVal 級地区分 As String,  _
                    ByVal サービス識別 As String,  _
                    ByVal 法人等種別 As String,  _
                    ByVal 訪問介護割引率 As Integer,  _
                    ByVal 訪問入浴割引率 As Integer,  _
                    ByVal 通所介護割引率 As Integer,  _
                    ByVal 短期入所生活割引率 As Integer,  _
                    ByVal 痴呆対応型割引率 As Integer,  _
                    ByVal 特定施設割引率 As Integer,  _
                    ByVal 介護老人福祉施設割引率 As Integer,  _
                    ByVal 基準該当事業所の介護報酬 As String,  _
                    ByVal 居宅療養管理指導単価 As Decimal,  _
                    ByVal 福祉用具貸与単価 As Decimal,  _
                    ByVal 居宅介護支援単価 As Decimal,  _
                    ByVal 訪問看護単価 As Decimal,  _
                    ByVal 訪問リハビリ単価 As Decimal,  _
                    ByVal 通所リハビリ単価 As Decimal,  _
                    ByVal 短期入所生活介護単価 As Decimal,  _
                    ByVal 短期入所療養単価 As Decimal,  _
                    ByVal 介護福祉施設単価 As Decimal,  _
                    ByVal 介護保険施設単価 As Decimal,  _
                    ByVal 介護療養施設単価 As Decimal,  _
                    ByVal 訪問介護単価 As Decimal,  _
                    ByVal 訪問入浴介護単価 As Decimal,  _
                    ByVal 通所介護単価 As Decimal,  _
                    ByVal 痴呆対応型共同生活介護単価 As Decimal,  _
                    ByVal 特定施設入所者生活介護単価 As Decimal,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 表示 As Boolean,  _
                    ByVal 訪問介護 As Integer,  _
                    ByVal 訪問入浴介護 As Integer,  _
                    ByVal 訪問看護 As Integer,  _
                    ByVal 訪問リハビリテーション As Integer,  _
                    ByVal 通所介護 As Integer,  _
                    ByVal 通所リハビリテーション As Integer,  _
                    ByVal 福祉用具貸与 As Integer,  _
                    ByVal 短期入所生活介護 As Integer,  _
                    ByVal 短期入所療養介護_保健 As Integer,  _
                    ByVal 短期入所療養介護_医療施設等 As Integer,  _
                    ByVal 介護予防短期入所生活介護 As Integer,  _
                    ByVal 介護予防短期入所療養介護_保健 As Integer,  _
                    ByVal 介護予防短期入所療養介護_医療施設等 As Integer,  _
                    ByVal 居宅療養管理指導 As Integer,  _
                    ByVal 認知症対応型共同生活介護 As Integer,  _
                    ByVal 特定施設入居者生活介護 As Integer,  _
                    ByVal 介護予防居宅療養管理指導 As Integer,  _
                    ByVal 介護予防特定施設入居者生活介護 As Integer,  _
                    ByVal 地域密着型特定施設入居者生活介護 As Integer,  _
                    ByVal 介護予防認知症対応型共同生活介護 As Integer,  _
                    ByVal 認知症対応型共同生活介護_短期利用型 As Integer,  _
                    ByVal 介護予防認知症対応型共同生活介護_短期利用型 As Integer,  _
                    ByVal 特定福祉用具販売 As Integer,  _
                    ByVal 住宅改修 As Integer,  _
                    ByVal 居宅介護支援 As Integer,  _
                    ByVal 特定介護予防福祉用具販売 As Integer,  _
                    ByVal 介護予防住宅改修 As Integer,  _
                    ByVal 介護予防支援 As Integer,  _
                    ByVal 介護老人福祉施設サービス As Integer,  _
                    ByVal 介護老人保健施設サービス As Integer,  _
                    ByVal 介護療養型医療施設サービス As Integer,  _
                    ByVal 地域密着型介護老人福祉施設 As Integer,  _
                    ByVal 特定入所者介護サービス等 As Integer,  _
                    ByVal 介護予防訪問介護 As Integer,  _
                    ByVal 介護予防訪問入浴介護 As Integer,  _
                    ByVal 介護予防訪問看護 As Integer,  _
                    ByVal 介護予防訪問リハビリテーション As Integer,  _
                    ByVal 介護予防通所介護 As Integer,  _
                    ByVal 介護予防通所リハビリテーション As Integer,  _
                    ByVal 介護予防福祉用具貸与 As Integer,  _
                    ByVal 夜間対応型訪問介護 As Integer,  _
                    ByVal 認知症対応型通所介護 As Integer,  _
                    ByVal 小規模多機能型居宅介護 As Integer,  _
                    ByVal 介護予防認知症対応型通所介護 As Integer,  _
                    ByVal 介護予防小規模多機能型居宅介護 As Integer,  _
                    ByVal その他_市町村特別給付等 As Integer,  _
                    ByVal 実施年月 As String,  _
                    ByVal 訪問介護施設等の区分 As Integer,  _
                    ByVal 訪問介護特別地域加算 As Integer,  _
                    ByVal 訪問入浴介護特別地域加算 As Integer,  _
                    ByVal 訪問看護施設等の区分 As Integer,  _
                    ByVal 訪問看護特別地域加算 As Integer,  _
                    ByVal 訪問看護緊急時訪問看護加算 As Integer,  _
                    ByVal 訪問看護特別管理体制 As Integer,  _
                    ByVal 訪問リハ施設等の区分 As Integer,  _
                    ByVal 通所介護施設等の区分 As Integer,  _
                    ByVal 通所介護機能訓練指導体制 As Integer,  _
                    ByVal 通所介護食事提供体制 As Integer,  _
                    ByVal 通所介護入浴介助体制 As Integer,  _
                    ByVal 通所介護特別入浴介助体制 As Integer,  _
                    ByVal 通所介護送迎体制 As Integer,  _
                    ByVal 通所リハ施設等の区分 As Integer,  _
                    ByVal 通所リハ食事提供体制 As Integer,  _
                    ByVal 通所リハ入浴介助体制 As Integer,  _
                    ByVal 通所リハ特別入浴介助体制 As Integer,  _
                    ByVal 通所リハ送迎体制 As Integer,  _
                    ByVal 福祉用具貸与特別地域加算 As Integer,  _
                    ByVal 短期入所生活介護施設等の区分 As Integer,  _
                    ByVal 短期入所療養介護老健施設等の区分 As Integer,  _
                    ByVal 短期入所療養介護診療所等施設等の区分 As Integer,  _
                    ByVal 特定施設入所者生活介護施設等の区分 As Integer,  _
                    ByVal 介護老人福祉施設施設等の区分 As Integer,  _
                    ByVal 介護老人保健施設施設等の区分 As Integer,  _
                    ByVal 介護療養型医療施設施設等の区分 As Integer,  _
                    ByVal 介護予防訪問看護施設等の区分 As Integer,  _
                    ByVal 介護予防訪問リハ施設等の区分 As Integer,  _
                    ByVal 介護予防短期入所生活介護施設等の区分 As Integer,  _
                    ByVal 介護予防短期入所療養老健施設等の区分 As Integer,  _
                    ByVal 介護予防短期入所療養診療所等施設等の区分 As Integer,  _
                    ByVal 介護予防特定施設入居者介護施設等の区分 As Integer,  _
                    ByVal 夜間対応型訪問介護施設等の区分 As Integer,  _
                    ByVal 認知症対応型通所介護施設等の区分 As Integer,  _
                    ByVal 認知症対応型通所介護入浴介助加算 As Integer,  _
                    ByVal 地域密着型特定施設入居者介護施設等の区分 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設施設等の区分 As Integer,  _
                    ByVal 地域密着型福祉施設精神科医師定期的診療指導 As Integer,  _
                    ByVal 地域密着型特定施設入居者介護機能訓練指導体制 As Integer,  _
                    ByVal 介護予防認知症対応型通所介護施設等の区分 As Integer,  _
                    ByVal 通所介護人員配置区分 As Integer,  _
                    ByVal 短期入所生活介護人員配置区分 As Integer,  _
                    ByVal 短期入所生活介護機能訓練指導体制 As Integer,  _
                    ByVal 短期入所生活介護夜間勤務条件基準 As Integer,  _
                    ByVal 短期入所生活介護送迎体制 As Integer,  _
                    ByVal 短期入所療養介護病院療養型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護診療所療養型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護認知症疾患型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護ユニット型認知症疾患型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護病院経過型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護老健リハビリ加算状況体制 As Integer,  _
                    ByVal 短期入所療養介護老健人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護老健痴呆専門棟 As Integer,  _
                    ByVal 短期入所療養介護老健送迎体制 As Integer,  _
                    ByVal 短期入所療養介護施設等の区分 As Integer,  _
                    ByVal 短期入所療養介護病院療養型施設等の区分 As Integer,  _
                    ByVal 短期入所療養介護病院療養型療養環境基準 As Integer,  _
                    ByVal 短期入所療養介護病院療養型医師の配置基準 As Integer,  _
                    ByVal 短期入所療養介護病院療養型夜間勤務条件基準 As Integer,  _
                    ByVal 短期入所療養介護病院療養型送迎体制 As Integer,  _
                    ByVal 短期入所療養介護診療所療養型療養環境基準 As Integer,  _
                    ByVal 短期入所療養介護診療所療養型送迎体制 As Integer,  _
                    ByVal 短期入所療養介護痴呆疾患型人員配置区分 As Integer,  _
                    ByVal 短期入所療養介護痴呆疾患型送迎体制 As Integer,  _
                    ByVal 短期入所療養介護ユニット型認知症疾患型送迎体制 As Integer,  _
                    ByVal 短期入所療養介護療養環境基準 As Integer,  _
                    ByVal 短期入所療養介護医師の配置基準 As Integer,  _
                    ByVal 短期入所療養介護夜間勤務条件基準 As Integer,  _
                    ByVal 短期入所療養介護送迎体制 As Integer,  _
                    ByVal 介護療養型医療施設病院療養型人員配置区分 As Integer,  _
                    ByVal 介護療養型医療施設診療所型人員配置区分 As Integer,  _
                    ByVal 介護療養型医療施設認知症疾患型人員配置区分 As Integer,  _
                    ByVal 介護療養型医療施設ユニット型認知症疾患型人員配置区分 As Integer,  _
                    ByVal 介護療養型医療施設病院経過型人員配置区分 As Integer,  _
                    ByVal 特定施設入居者生活介護有料老人ホーム人員配置区分 As Integer,  _
                    ByVal 特定施設入居者生活介護軽費老人ホーム人員配置区分 As Integer,  _
                    ByVal 特定施設入居者生活介護養護老人ホーム人員配置区分 As Integer,  _
                    ByVal 特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 As Integer,  _
                    ByVal 介護予防短期入所療養介護病院療養型人員配置区分 As Integer,  _
                    ByVal 介護予防短期入所療養介護診療所療養型人員配置区分 As Integer,  _
                    ByVal 介護予防短期入所療養介護診認知症疾患型人員配置区分 As Integer,  _
                    ByVal 介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分 As Integer,  _
                    ByVal 介護予防短期入所療養介護病院経過型人員配置区分 As Integer,  _
                    ByVal 介護予防特定施設入居者生活介護有料老人ホーム人員配置区分 As Integer,  _
                    ByVal 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分 As Integer,  _
                    ByVal 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分 As Integer,  _
                    ByVal 介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設人員配置区分 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設機能訓練体制 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設常勤専従医師配置 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設精神科医師定期的診療指導 As Integer,  _
                    ByVal 地域密着型介護老人福祉施設夜間勤務条件基準 As Integer,  _
                    ByVal 介護療養型医療施設療養型環境基準 As Integer,  _
                    ByVal 介護療養型医療施設療養型医師の配置基準 As Integer,  _
                    ByVal 介護療養型医療施設療養型夜間勤務条件基準 As Integer,  _
                    ByVal 介護療養型診療所施設療養型環境基準 As Integer,  _
                    ByVal 特定施設入居者生活介護機能訓練指導体制 As Integer,  _
                    ByVal 居宅介護支援特別地域加算 As Integer,  _
                    ByVal 介護老人福祉施設機能訓練指導体制 As Integer,  _
                    ByVal 介護老人福祉施設常勤専従医師配置 As Integer,  _
                    ByVal 介護老人福祉施設精神科医師定期的療養指導 As Integer,  _
                    ByVal 介護老人福祉施設夜間勤務条件基準 As Integer,  _
                    ByVal 介護老人保健施設リハビリの加算の状況 As Integer,  _
                    ByVal 介護老人保健施設痴呆専門棟 As Integer,  _
                    ByVal 特別地域加算 As Integer,  _
                    ByVal 緊急時訪問看護加算 As Integer,  _
                    ByVal 特別管理体制 As Integer,  _
                    ByVal 機能訓練体制 As Integer,  _
                    ByVal 食事提供体制 As Integer,  _
                    ByVal 入浴介助体制 As Integer,  _
                    ByVal 送迎体制 As Integer,  _
                    ByVal 常勤専従医師配置 As Integer,  _
                    ByVal 医師の配置基準 As Integer,  _
                    ByVal 精神科医師定期的療養指導 As Integer,  _
                    ByVal 夜間勤務条件 As Integer,  _
                    ByVal 食事管理の状況 As Integer,  _
                    ByVal 特別食の提供の有無 As Integer,  _
                    ByVal 生活保護法による指定 As Integer,  _
                    ByVal リハビリ提供体制 As Integer,  _
                    ByVal 個別リハビリ提供体制指導管理 As Integer,  _
                    ByVal 別リハビリ提供体制理学療法Ⅰ As Integer,  _
                    ByVal 別リハビリ提供体制理学療法Ⅱ As Integer,  _
                    ByVal 個別リハビリ提供体制作業療法 As Integer,  _
                    ByVal 個別リハビリ提供体制言語聴覚療法 As Integer,  _
                    ByVal 別リハビリ提供体制その他 As Integer,  _
                    ByVal 準省令附則 As Integer,  _
                    ByVal 平成10年省令 As Integer,  _
                    ByVal 医師の欠員による減算 As Integer,  _
                    ByVal 看護職員の欠員による減算 As Integer,  _
                    ByVal 理学療法士の欠員による減算 As Integer,  _
                    ByVal 作業療法士の欠員による減算 As Integer,  _
                    ByVal 介護職員の欠員による減算 As Integer,  _
                    ByVal 介護支援専門員の欠員による減算 As Integer,  _
                    ByVal 介護従業者の欠員による減算 As Integer,  _
                    ByVal 言語聴覚士の欠員による減算 As Integer,  _
                    ByVal 看護職員等勤務条件基準 As Integer,  _
                    ByVal メールアドレス As String) As 事業者登録Row
            Dim row As 事業者登録Row = CType(Me.NewRow,事業者登録Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 居宅サービス事業者, 居宅サービス事業所番号, 代表者名, 郵便番号, 所在地, 連絡先, FAX, 級地区分, サービス識別, 法人等種別, 訪問介護割引率, 訪問入浴割引率, 通所介護割引率, 短期入所生活割引率, 痴呆対応型割引率, 特定施設割引率, 介護老人福祉施設割引率, 基準該当事業所の介護報酬, 居宅療養管理指導単価, 福祉用具貸与単価, 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単価, 介護福祉施設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 通所介護単価, 痴呆対応型共同生活介護単価, 特定施設入所者生活介護単価, サービス提供年月, 表示, 訪問介護, 訪問入浴介護, 訪問看護, 訪問リハビリテーション, 通所介護, 通所リハビリテーション, 福祉用具貸与, 短期入所生活介護, 短期入所療養介護_保健, 短期入所療養介護_医療施設等, 介護予防短期入所生活介護, 介護予防短期入所療養介護_保健, 介護予防短期入所療養介護_医療施設等, 居宅療養管理指導, 認知症対応型共同生活介護, 特定施設入居者生活介護, 介護予防居宅療養管理指導, 介護予防特定施設入居者生活介護, 地域密着型特定施設入居者生活介護, 介護予防認知症対応型共同生活介護, 認知症対応型共同生活介護_短期利用型, 介護予防認知症対応型共同生活介護_短期利用型, 特定福祉用具販売, 住宅改修, 居宅介護支援, 特定介護予防福祉用具販売, 介護予防住宅改修, 介護予防支援, 介護老人福祉施設サービス, 介護老人保健施設サービス, 介護療養型医療施設サービス, 地域密着型介護老人福祉施設, 特定入所者介護サービス等, 介護予防訪問介護, 介護予防訪問入浴介護, 介護予防訪問看護, 介護予防訪問リハビリテーション, 介護予防通所介護, 介護予防通所リハビリテーション, 介護予防福祉用具貸与, 夜間対応型訪問介護, 認知症対応型通所介護, 小規模多機能型居宅介護, 介護予防認知症対応型通所介護, 介護予防小規模多機能型居宅介護, その他_市町村特別給付等, 実施年月, 訪問介護施設等の区分, 訪問介護特別地域加算, 訪問入浴介護特別地域加算, 訪問看護施設等の区分, 訪問看護特別地域加算, 訪問看護緊急時訪問看護加算, 訪問看護特別管理体制, 訪問リハ施設等の区分, 通所介護施設等の区分, 通所介護機能訓練指導体制, 通所介護食事提供体制, 通所介護入浴介助体制, 通所介護特別入浴介助体制, 通所介護送迎体制, 通所リハ施設等の区分, 通所リハ食事提供体制, 通所リハ入浴介助体制, 通所リハ特別入浴介助体制, 通所リハ送迎体制, 福祉用具貸与特別地域加算, 短期入所生活介護施設等の区分, 短期入所療養介護老健施設等の区分, 短期入所療養介護診療所等施設等の区分, 特定施設入所者生活介護施設等の区分, 介護老人福祉施設施設等の区分, 介護老人保健施設施設等の区分, 介護療養型医療施設施設等の区分, 介護予防訪問看護施設等の区分, 介護予防訪問リハ施設等の区分, 介護予防短期入所生活介護施設等の区分, 介護予防短期入所療養老健施設等の区分, 介護予防短期入所療養診療所等施設等の区分, 介護予防特定施設入居者介護施設等の区分, 夜間対応型訪問介護施設等の区分, 認知症対応型通所介護施設等の区分, 認知症対応型通所介護入浴介助加算, 地域密着型特定施設入居者介護施設等の区分, 地域密着型介護老人福祉施設施設等の区分, 地域密着型福祉施設精神科医師定期的診療指導, 地域密着型特定施設入居者介護機能訓練指導体制, 介護予防認知症対応型通所介護施設等の区分, 通所介護人員配置区分, 短期入所生活介護人員配置区分, 短期入所生活介護機能訓練指導体制, 短期入所生活介護夜間勤務条件基準, 短期入所生活介護送迎体制, 短期入所療養介護病院療養型人員配置区分, 短期入所療養介護診療所療養型人員配置区分, 短期入所療養介護認知症疾患型人員配置区分, 短期入所療養介護ユニット型認知症疾患型人員配置区分, 短期入所療養介護病院経過型人員配置区分, 短期入所療養介護老健リハビリ加算状況体制, 短期入所療養介護老健人員配置区分, 短期入所療養介護老健痴呆専門棟, 短期入所療養介護老健送迎体制, 短期入所療養介護施設等の区分, 短期入所療養介護病院療養型施設等の区分, 短期入所療養介護病院療養型療養環境基準, 短期入所療養介護病院療養型医師の配置基準, 短期入所療養介護病院療養型夜間勤務条件基準, 短期入所療養介護病院療養型送迎体制, 短期入所療養介護診療所療養型療養環境基準, 短期入所療養介護診療所療養型送迎体制, 短期入所療養介護痴呆疾患型人員配置区分, 短期入所療養介護痴呆疾患型送迎体制, 短期入所療養介護ユニット型認知症疾患型送迎体制, 短期入所療養介護療養環境基準, 短期入所療養介護医師の配置基準, 短期入所療養介護夜間勤務条件基準, 短期入所療養介護送迎体制, 介護療養型医療施設病院療養型人員配置区分, 介護療養型医療施設診療所型人員配置区分, 介護療養型医療施設認知症疾患型人員配置区分, 介護療養型医療施設ユニット型認知症疾患型人員配置区分, 介護療養型医療施設病院経過型人員配置区分, 特定施設入居者生活介護有料老人ホーム人員配置区分, 特定施設入居者生活介護軽費老人ホーム人員配置区分, 特定施設入居者生活介護養護老人ホーム人員配置区分, 特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分, 介護予防短期入所療養介護病院療養型人員配置区分, 介護予防短期入所療養介護診療所療養型人員配置区分, 介護予防短期入所療養介護診認知症疾患型人員配置区分, 介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分, 介護予防短期入所療養介護病院経過型人員配置区分, 介護予防特定施設入居者生活介護有料老人ホーム人員配置区分, 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分, 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分, 介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分, 地域密着型介護老人福祉施設人員配置区分, 地域密着型介護老人福祉施設機能訓練体制, 地域密着型介護老人福祉施設常勤専従医師配置, 地域密着型介護老人福祉施設精神科医師定期的診療指導, 地域密着型介護老人福祉施設夜間勤務条件基準, 介護療養型医療施設療養型環境基準, 介護療養型医療施設療養型医師の配置基準, 介護療養型医療施設療養型夜間勤務条件基準, 介護療養型診療所施設療養型環境基準, 特定施設入居者生活介護機能訓練指導体制, 居宅介護支援特別地域加算, 介護老人福祉施設機能訓練指導体制, 介護老人福祉施設常勤専従医師配置, 介護老人福祉施設精神科医師定期的療養指導, 介護老人福祉施設夜間勤務条件基準, 介護老人保健施設リハビリの加算の状況, 介護老人保健施設痴呆専門棟, 特別地域加算, 緊急時訪問看護加算, 特別管理体制, 機能訓練体制, 食事提供体制, 入浴介助体制, 送迎体制, 常勤専従医師配置, 医師の配置基準, 精神科医師定期的療養指導, 夜間勤務条件, 食事管理の状況, 特別食の提供の有無, 生活保護法による指定, リハビリ提供体制, 個別リハビリ提供体制指導管理, 別リハビリ提供体制理学療法Ⅰ, 別リハビリ提供体制理学療法Ⅱ, 個別リハビリ提供体制作業療法, 個別リハビリ提供体制言語聴覚療法, 別リハビリ提供体制その他, 準省令附則, 平成10年省令, 医師の欠員による減算, 看護職員の欠員による減算, 理学療法士の欠員による減算, 作業療法士の欠員による減算, 介護職員の欠員による減算, 介護支援専門員の欠員による減算, 介護従業者の欠員による減算, 言語聴覚士の欠員による減算, 看護職員等勤務条件基準, メールアドレス}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 事業者登録DataTable = CType(MyBase.Clone,事業者登録DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 事業者登録DataTable()
        End Function
        
    End Class
    
End Class
