Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第九DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第九Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費1受給者番号 = New Global.System.Data.DataColumn("公費1受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1受給者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費2受給者番号 = New Global.System.Data.DataColumn("公費2受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2受給者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column公費3受給者番号 = New Global.System.Data.DataColumn("公費3受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3受給者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column要介護状態区分 = New Global.System.Data.DataColumn("要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column請求事業者事業所番号 = New Global.System.Data.DataColumn("請求事業者事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者事業所番号)
            Me.column請求事業者事業所名称 = New Global.System.Data.DataColumn("請求事業者事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者事業所名称)
            Me.column請求事業者郵便番号 = New Global.System.Data.DataColumn("請求事業者郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者郵便番号)
            Me.column請求事業者所在地 = New Global.System.Data.DataColumn("請求事業者所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者所在地)
            Me.column請求事業者連絡先 = New Global.System.Data.DataColumn("請求事業者連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者連絡先)
            Me.column入所年月日 = New Global.System.Data.DataColumn("入所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所年月日)
            Me.column退所年月日 = New Global.System.Data.DataColumn("退所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所年月日)
            Me.column入所実日数 = New Global.System.Data.DataColumn("入所実日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所実日数)
            Me.column外泊日数 = New Global.System.Data.DataColumn("外泊日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外泊日数)
            Me.column主傷病 = New Global.System.Data.DataColumn("主傷病", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column主傷病)
            Me.column入所前の状況 = New Global.System.Data.DataColumn("入所前の状況", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所前の状況)
            Me.column退所後の状況 = New Global.System.Data.DataColumn("退所後の状況", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所後の状況)
            Me.columnサービス単位数合計 = New Global.System.Data.DataColumn("サービス単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数合計)
            Me.column公費対象単位数合計 = New Global.System.Data.DataColumn("公費対象単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費対象単位数合計)
            Me.column緊急時傷病名1 = New Global.System.Data.DataColumn("緊急時傷病名1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名1)
            Me.column緊急時傷病名2 = New Global.System.Data.DataColumn("緊急時傷病名2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名2)
            Me.column緊急時傷病名3 = New Global.System.Data.DataColumn("緊急時傷病名3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名3)
            Me.column緊急治療開始年月日1 = New Global.System.Data.DataColumn("緊急治療開始年月日1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急治療開始年月日1)
            Me.column緊急治療開始年月日2 = New Global.System.Data.DataColumn("緊急治療開始年月日2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急治療開始年月日2)
            Me.column緊急治療開始年月日3 = New Global.System.Data.DataColumn("緊急治療開始年月日3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急治療開始年月日3)
            Me.column緊急時治療管理単位数計 = New Global.System.Data.DataColumn("緊急時治療管理単位数計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理単位数計)
            Me.column緊急時治療管理単位数 = New Global.System.Data.DataColumn("緊急時治療管理単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理単位数)
            Me.column緊急時治療管理日 = New Global.System.Data.DataColumn("緊急時治療管理日", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理日)
            Me.columnリハビリテーション = New Global.System.Data.DataColumn("リハビリテーション", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリハビリテーション)
            Me.column処置 = New Global.System.Data.DataColumn("処置", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column処置)
            Me.column手術 = New Global.System.Data.DataColumn("手術", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column手術)
            Me.column麻酔 = New Global.System.Data.DataColumn("麻酔", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column麻酔)
            Me.column放射線治療 = New Global.System.Data.DataColumn("放射線治療", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column放射線治療)
            Me.column合計 = New Global.System.Data.DataColumn("合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計)
            Me.column往診日数 = New Global.System.Data.DataColumn("往診日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column往診日数)
            Me.column往診医療機関名 = New Global.System.Data.DataColumn("往診医療機関名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column往診医療機関名)
            Me.column通院日数 = New Global.System.Data.DataColumn("通院日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通院日数)
            Me.column通院医療機関名 = New Global.System.Data.DataColumn("通院医療機関名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通院医療機関名)
            Me.column摘要 = New Global.System.Data.DataColumn("摘要", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費1給付率 = New Global.System.Data.DataColumn("公費1給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1給付率)
            Me.column公費2給付率 = New Global.System.Data.DataColumn("公費2給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2給付率)
            Me.column公費3給付率 = New Global.System.Data.DataColumn("公費3給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3給付率)
            Me.column単位数合計保険分 = New Global.System.Data.DataColumn("単位数合計保険分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計保険分)
            Me.column単位数単価保険分 = New Global.System.Data.DataColumn("単位数単価保険分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価保険分)
            Me.column請求額保険分 = New Global.System.Data.DataColumn("請求額保険分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額保険分)
            Me.column利用者負担額保険分 = New Global.System.Data.DataColumn("利用者負担額保険分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額保険分)
            Me.column単位数合計公費分 = New Global.System.Data.DataColumn("単位数合計公費分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計公費分)
            Me.column単位数単価公費分 = New Global.System.Data.DataColumn("単位数単価公費分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価公費分)
            Me.column請求額公費分 = New Global.System.Data.DataColumn("請求額公費分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額公費分)
            Me.column利用者負担額公費分 = New Global.System.Data.DataColumn("利用者負担額公費分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額公費分)
            Me.column保険分特定治療単位数合計 = New Global.System.Data.DataColumn("保険分特定治療単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分特定治療単位数合計)
            Me.column保険分特定治療給付率 = New Global.System.Data.DataColumn("保険分特定治療給付率", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分特定治療給付率)
            Me.column保険分特定治療請求額 = New Global.System.Data.DataColumn("保険分特定治療請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分特定治療請求額)
            Me.column保険分特定治療利用者負担額 = New Global.System.Data.DataColumn("保険分特定治療利用者負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分特定治療利用者負担額)
            Me.column公費分特定治療単位数合計 = New Global.System.Data.DataColumn("公費分特定治療単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分特定治療単位数合計)
            Me.column公費分特定治療給付率 = New Global.System.Data.DataColumn("公費分特定治療給付率", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分特定治療給付率)
            Me.column公費分特定治療請求額 = New Global.System.Data.DataColumn("公費分特定治療請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分特定治療請求額)
            Me.column公費分特定治療利用者負担額 = New Global.System.Data.DataColumn("公費分特定治療利用者負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分特定治療利用者負担額)
            Me.columnサービス内容1 = New Global.System.Data.DataColumn("サービス内容1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス内容1)
            Me.columnサービス内容2 = New Global.System.Data.DataColumn("サービス内容2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス内容2)
            Me.columnサービス内容3 = New Global.System.Data.DataColumn("サービス内容3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス内容3)
            Me.columnサービス内容4 = New Global.System.Data.DataColumn("サービス内容4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス内容4)
            Me.columnサービスコード1 = New Global.System.Data.DataColumn("サービスコード1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード1)
            Me.columnサービスコード2 = New Global.System.Data.DataColumn("サービスコード2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード2)
            Me.columnサービスコード3 = New Global.System.Data.DataColumn("サービスコード3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード3)
            Me.columnサービスコード4 = New Global.System.Data.DataColumn("サービスコード4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード4)
            Me.column費用単価1 = New Global.System.Data.DataColumn("費用単価1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用単価1)
            Me.column費用単価2 = New Global.System.Data.DataColumn("費用単価2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用単価2)
            Me.column費用単価3 = New Global.System.Data.DataColumn("費用単価3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用単価3)
            Me.column費用単価4 = New Global.System.Data.DataColumn("費用単価4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用単価4)
            Me.column負担限度額1 = New Global.System.Data.DataColumn("負担限度額1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column負担限度額1)
            Me.column負担限度額2 = New Global.System.Data.DataColumn("負担限度額2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column負担限度額2)
            Me.column負担限度額3 = New Global.System.Data.DataColumn("負担限度額3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column負担限度額3)
            Me.column負担限度額4 = New Global.System.Data.DataColumn("負担限度額4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column負担限度額4)
            Me.column日数1 = New Global.System.Data.DataColumn("日数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日数1)
            Me.column日数2 = New Global.System.Data.DataColumn("日数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日数2)
            Me.column日数3 = New Global.System.Data.DataColumn("日数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日数3)
            Me.column日数4 = New Global.System.Data.DataColumn("日数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日数4)
            Me.column費用額1 = New Global.System.Data.DataColumn("費用額1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額1)
            Me.column費用額2 = New Global.System.Data.DataColumn("費用額2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額2)
            Me.column費用額3 = New Global.System.Data.DataColumn("費用額3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額3)
            Me.column費用額4 = New Global.System.Data.DataColumn("費用額4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額4)
            Me.column保険分1 = New Global.System.Data.DataColumn("保険分1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分1)
            Me.column保険分2 = New Global.System.Data.DataColumn("保険分2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分2)
            Me.column保険分3 = New Global.System.Data.DataColumn("保険分3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分3)
            Me.column保険分4 = New Global.System.Data.DataColumn("保険分4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分4)
            Me.column公費日数11 = New Global.System.Data.DataColumn("公費日数11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数11)
            Me.column公費日数12 = New Global.System.Data.DataColumn("公費日数12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数12)
            Me.column公費日数13 = New Global.System.Data.DataColumn("公費日数13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数13)
            Me.column公費日数14 = New Global.System.Data.DataColumn("公費日数14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数14)
            Me.column公費日数21 = New Global.System.Data.DataColumn("公費日数21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数21)
            Me.column公費日数22 = New Global.System.Data.DataColumn("公費日数22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数22)
            Me.column公費日数23 = New Global.System.Data.DataColumn("公費日数23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数23)
            Me.column公費日数24 = New Global.System.Data.DataColumn("公費日数24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数24)
            Me.column公費日数31 = New Global.System.Data.DataColumn("公費日数31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数31)
            Me.column公費日数32 = New Global.System.Data.DataColumn("公費日数32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数32)
            Me.column公費日数33 = New Global.System.Data.DataColumn("公費日数33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数33)
            Me.column公費日数34 = New Global.System.Data.DataColumn("公費日数34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費日数34)
            Me.column公費分111 = New Global.System.Data.DataColumn("公費分111", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分111)
            Me.column公費分12 = New Global.System.Data.DataColumn("公費分12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分12)
            Me.column公費分13 = New Global.System.Data.DataColumn("公費分13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分13)
            Me.column公費分14 = New Global.System.Data.DataColumn("公費分14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分14)
            Me.column公費分21 = New Global.System.Data.DataColumn("公費分21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分21)
            Me.column公費分22 = New Global.System.Data.DataColumn("公費分22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分22)
            Me.column公費分23 = New Global.System.Data.DataColumn("公費分23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分23)
            Me.column公費分24 = New Global.System.Data.DataColumn("公費分24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分24)
            Me.column公費分31 = New Global.System.Data.DataColumn("公費分31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分31)
            Me.column公費分32 = New Global.System.Data.DataColumn("公費分32", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分32)
            Me.column公費分33 = New Global.System.Data.DataColumn("公費分33", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分33)
            Me.column公費分34 = New Global.System.Data.DataColumn("公費分34", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分34)
            Me.column利用者負担額1 = New Global.System.Data.DataColumn("利用者負担額1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額1)
            Me.column利用者負担額2 = New Global.System.Data.DataColumn("利用者負担額2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額2)
            Me.column利用者負担額3 = New Global.System.Data.DataColumn("利用者負担額3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額3)
            Me.column利用者負担額4 = New Global.System.Data.DataColumn("利用者負担額4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額4)
            Me.column費用額合計 = New Global.System.Data.DataColumn("費用額合計", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額合計)
            Me.column公費分合計 = New Global.System.Data.DataColumn("公費分合計", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分合計)
            Me.column利用者負担額合計 = New Global.System.Data.DataColumn("利用者負担額合計", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額合計)
            Me.column保険分請求額 = New Global.System.Data.DataColumn("保険分請求額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分請求額)
            Me.column公費分請求額 = New Global.System.Data.DataColumn("公費分請求額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分請求額)
            Me.column公費分本人負担月額 = New Global.System.Data.DataColumn("公費分本人負担月額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担月額)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column枚中 = New Global.System.Data.DataColumn("枚中", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚中)
            Me.column枚目 = New Global.System.Data.DataColumn("枚目", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚目)
            Me.column被保険者番号.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column要介護状態区分.MaxLength = 50
            Me.column認定有効期間開始.MaxLength = 50
            Me.column認定有効期間終了.MaxLength = 50
            Me.column実施年月.MaxLength = 50
            Me.column請求事業者事業所番号.MaxLength = 50
            Me.column請求事業者事業所名称.MaxLength = 50
            Me.column請求事業者郵便番号.MaxLength = 50
            Me.column請求事業者所在地.MaxLength = 50
            Me.column請求事業者連絡先.MaxLength = 50
            Me.column入所年月日.MaxLength = 50
            Me.column退所年月日.MaxLength = 50
            Me.column主傷病.MaxLength = 50
            Me.column緊急時傷病名1.MaxLength = 50
            Me.column緊急時傷病名2.MaxLength = 50
            Me.column緊急時傷病名3.MaxLength = 50
            Me.column緊急治療開始年月日1.MaxLength = 50
            Me.column緊急治療開始年月日2.MaxLength = 50
            Me.column緊急治療開始年月日3.MaxLength = 50
            Me.column往診医療機関名.MaxLength = 50
            Me.column通院医療機関名.MaxLength = 50
            Me.column摘要.MaxLength = 50
            Me.columnサービス内容1.MaxLength = 50
            Me.columnサービス内容2.MaxLength = 50
            Me.columnサービス内容3.MaxLength = 50
            Me.columnサービス内容4.MaxLength = 50
            Me.columnサービスコード1.MaxLength = 50
            Me.columnサービスコード2.MaxLength = 50
            Me.columnサービスコード3.MaxLength = 50
            Me.columnサービスコード4.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第九Row() As 様式第九Row
            Return CType(Me.NewRow,様式第九Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第九Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第九Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第九RowChanged(Me, New 様式第九RowChangeEvent(CType(e.Row,様式第九Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 様式第九RowChanging(Me, New 様式第九RowChangeEvent(CType(e.Row,様式第九Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 様式第九RowDeleted(Me, New 様式第九RowChangeEvent(CType(e.Row,様式第九Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 様式第九RowDeleting(Me, New 様式第九RowChangeEvent(CType(e.Row,様式第九Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第九Row(ByVal row As 様式第九Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
