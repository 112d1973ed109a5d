Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二の三DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第二の三Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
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
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.column生年月日元号 = New Global.System.Data.DataColumn("生年月日元号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日元号)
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
            Me.column下位語予防サービス計画 = New Global.System.Data.DataColumn("下位語予防サービス計画", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column下位語予防サービス計画)
            Me.column介護予防サービス計画事業所番号 = New Global.System.Data.DataColumn("介護予防サービス計画事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防サービス計画事業所番号)
            Me.column介護予防サービス計画事業所名称 = New Global.System.Data.DataColumn("介護予防サービス計画事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防サービス計画事業所名称)
            Me.column受給開始日 = New Global.System.Data.DataColumn("受給開始日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給開始日)
            Me.column受給中止日 = New Global.System.Data.DataColumn("受給中止日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給中止日)
            Me.column住所地特例対象者 = New Global.System.Data.DataColumn("住所地特例対象者", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所地特例対象者)
            Me.columnサービス種類1 = New Global.System.Data.DataColumn("サービス種類1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類1)
            Me.columnサービス種類2 = New Global.System.Data.DataColumn("サービス種類2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類2)
            Me.columnサービス種類3 = New Global.System.Data.DataColumn("サービス種類3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類3)
            Me.columnサービス種類4 = New Global.System.Data.DataColumn("サービス種類4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類4)
            Me.column名称1 = New Global.System.Data.DataColumn("名称1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名称1)
            Me.column名称2 = New Global.System.Data.DataColumn("名称2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名称2)
            Me.column名称3 = New Global.System.Data.DataColumn("名称3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名称3)
            Me.column名称4 = New Global.System.Data.DataColumn("名称4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名称4)
            Me.columnサービス実日数1 = New Global.System.Data.DataColumn("サービス実日数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス実日数1)
            Me.columnサービス実日数2 = New Global.System.Data.DataColumn("サービス実日数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス実日数2)
            Me.columnサービス実日数3 = New Global.System.Data.DataColumn("サービス実日数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス実日数3)
            Me.columnサービス実日数4 = New Global.System.Data.DataColumn("サービス実日数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス実日数4)
            Me.column計画単位数1 = New Global.System.Data.DataColumn("計画単位数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数1)
            Me.column計画単位数2 = New Global.System.Data.DataColumn("計画単位数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数2)
            Me.column計画単位数3 = New Global.System.Data.DataColumn("計画単位数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数3)
            Me.column計画単位数4 = New Global.System.Data.DataColumn("計画単位数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数4)
            Me.column限度額管理対象単位数1 = New Global.System.Data.DataColumn("限度額管理対象単位数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数1)
            Me.column限度額管理対象単位数2 = New Global.System.Data.DataColumn("限度額管理対象単位数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数2)
            Me.column限度額管理対象単位数3 = New Global.System.Data.DataColumn("限度額管理対象単位数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数3)
            Me.column限度額管理対象単位数4 = New Global.System.Data.DataColumn("限度額管理対象単位数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数4)
            Me.column限度額管理対象外単位数1 = New Global.System.Data.DataColumn("限度額管理対象外単位数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数1)
            Me.column限度額管理対象外単位数2 = New Global.System.Data.DataColumn("限度額管理対象外単位数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数2)
            Me.column限度額管理対象外単位数3 = New Global.System.Data.DataColumn("限度額管理対象外単位数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数3)
            Me.column限度額管理対象外単位数4 = New Global.System.Data.DataColumn("限度額管理対象外単位数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数4)
            Me.column給付単位数1 = New Global.System.Data.DataColumn("給付単位数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数1)
            Me.column給付単位数2 = New Global.System.Data.DataColumn("給付単位数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数2)
            Me.column給付単位数3 = New Global.System.Data.DataColumn("給付単位数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数3)
            Me.column給付単位数4 = New Global.System.Data.DataColumn("給付単位数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数4)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費1給付率 = New Global.System.Data.DataColumn("公費1給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1給付率)
            Me.column公費2給付率 = New Global.System.Data.DataColumn("公費2給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2給付率)
            Me.column公費3給付率 = New Global.System.Data.DataColumn("公費3給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3給付率)
            Me.column公費1日数の割合 = New Global.System.Data.DataColumn("公費1日数の割合", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1日数の割合)
            Me.column公費2日数の割合 = New Global.System.Data.DataColumn("公費2日数の割合", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2日数の割合)
            Me.column公費3日数の割合 = New Global.System.Data.DataColumn("公費3日数の割合", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3日数の割合)
            Me.column公費分単位数11 = New Global.System.Data.DataColumn("公費分単位数11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数11)
            Me.column公費分単位数12 = New Global.System.Data.DataColumn("公費分単位数12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数12)
            Me.column公費分単位数13 = New Global.System.Data.DataColumn("公費分単位数13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数13)
            Me.column公費分単位数14 = New Global.System.Data.DataColumn("公費分単位数14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数14)
            Me.column公費分単位数21 = New Global.System.Data.DataColumn("公費分単位数21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数21)
            Me.column公費分単位数22 = New Global.System.Data.DataColumn("公費分単位数22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数22)
            Me.column公費分単位数23 = New Global.System.Data.DataColumn("公費分単位数23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数23)
            Me.column公費分単位数24 = New Global.System.Data.DataColumn("公費分単位数24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数24)
            Me.column公費分単位数31 = New Global.System.Data.DataColumn("公費分単位数31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数31)
            Me.column公費分単位数32 = New Global.System.Data.DataColumn("公費分単位数32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数32)
            Me.column公費分単位数33 = New Global.System.Data.DataColumn("公費分単位数33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数33)
            Me.column公費分単位数34 = New Global.System.Data.DataColumn("公費分単位数34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分単位数34)
            Me.column単位数単価1 = New Global.System.Data.DataColumn("単位数単価1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価1)
            Me.column単位数単価2 = New Global.System.Data.DataColumn("単位数単価2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価2)
            Me.column単位数単価3 = New Global.System.Data.DataColumn("単位数単価3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価3)
            Me.column単位数単価4 = New Global.System.Data.DataColumn("単位数単価4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価4)
            Me.column事業費請求額1 = New Global.System.Data.DataColumn("事業費請求額1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業費請求額1)
            Me.column事業費請求額2 = New Global.System.Data.DataColumn("事業費請求額2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業費請求額2)
            Me.column事業費請求額3 = New Global.System.Data.DataColumn("事業費請求額3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業費請求額3)
            Me.column事業費請求額4 = New Global.System.Data.DataColumn("事業費請求額4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業費請求額4)
            Me.column利用者負担額1 = New Global.System.Data.DataColumn("利用者負担額1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額1)
            Me.column利用者負担額2 = New Global.System.Data.DataColumn("利用者負担額2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額2)
            Me.column利用者負担額3 = New Global.System.Data.DataColumn("利用者負担額3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額3)
            Me.column利用者負担額4 = New Global.System.Data.DataColumn("利用者負担額4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額4)
            Me.column公費請求額11 = New Global.System.Data.DataColumn("公費請求額11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額11)
            Me.column公費請求額12 = New Global.System.Data.DataColumn("公費請求額12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額12)
            Me.column公費請求額13 = New Global.System.Data.DataColumn("公費請求額13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額13)
            Me.column公費請求額14 = New Global.System.Data.DataColumn("公費請求額14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額14)
            Me.column公費請求額21 = New Global.System.Data.DataColumn("公費請求額21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額21)
            Me.column公費請求額22 = New Global.System.Data.DataColumn("公費請求額22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額22)
            Me.column公費請求額23 = New Global.System.Data.DataColumn("公費請求額23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額23)
            Me.column公費請求額24 = New Global.System.Data.DataColumn("公費請求額24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額24)
            Me.column公費請求額31 = New Global.System.Data.DataColumn("公費請求額31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額31)
            Me.column公費請求額32 = New Global.System.Data.DataColumn("公費請求額32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額32)
            Me.column公費請求額33 = New Global.System.Data.DataColumn("公費請求額33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額33)
            Me.column公費請求額34 = New Global.System.Data.DataColumn("公費請求額34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額34)
            Me.column公費分本人負担11 = New Global.System.Data.DataColumn("公費分本人負担11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担11)
            Me.column公費分本人負担12 = New Global.System.Data.DataColumn("公費分本人負担12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担12)
            Me.column公費分本人負担13 = New Global.System.Data.DataColumn("公費分本人負担13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担13)
            Me.column公費分本人負担14 = New Global.System.Data.DataColumn("公費分本人負担14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担14)
            Me.column公費分本人負担21 = New Global.System.Data.DataColumn("公費分本人負担21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担21)
            Me.column公費分本人負担22 = New Global.System.Data.DataColumn("公費分本人負担22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担22)
            Me.column公費分本人負担23 = New Global.System.Data.DataColumn("公費分本人負担23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担23)
            Me.column公費分本人負担24 = New Global.System.Data.DataColumn("公費分本人負担24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担24)
            Me.column公費分本人負担31 = New Global.System.Data.DataColumn("公費分本人負担31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担31)
            Me.column公費分本人負担32 = New Global.System.Data.DataColumn("公費分本人負担32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担32)
            Me.column公費分本人負担33 = New Global.System.Data.DataColumn("公費分本人負担33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担33)
            Me.column公費分本人負担34 = New Global.System.Data.DataColumn("公費分本人負担34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担34)
            Me.column事業費請求額合計 = New Global.System.Data.DataColumn("事業費請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業費請求額合計)
            Me.column利用者負担額合計 = New Global.System.Data.DataColumn("利用者負担額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額合計)
            Me.column公費請求額合計 = New Global.System.Data.DataColumn("公費請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求額合計)
            Me.column公費分本人負担合計 = New Global.System.Data.DataColumn("公費分本人負担合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費分本人負担合計)
            Me.column枚中 = New Global.System.Data.DataColumn("枚中", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚中)
            Me.column枚目 = New Global.System.Data.DataColumn("枚目", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚目)
            Me.column被保険者番号.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column生年月日元号.MaxLength = 50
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
            Me.column下位語予防サービス計画.MaxLength = 50
            Me.column介護予防サービス計画事業所番号.MaxLength = 50
            Me.column介護予防サービス計画事業所名称.MaxLength = 50
            Me.column受給開始日.MaxLength = 50
            Me.column受給中止日.MaxLength = 50
            Me.column名称1.MaxLength = 50
            Me.column名称2.MaxLength = 50
            Me.column名称3.MaxLength = 50
            Me.column名称4.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第二の三Row() As 様式第二の三Row
            Return CType(Me.NewRow,様式第二の三Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第二の三Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第二の三Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第二の三RowChanged(Me, New 様式第二の三RowChangeEvent(CType(e.Row,様式第二の三Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 様式第二の三RowChanging(Me, New 様式第二の三RowChangeEvent(CType(e.Row,様式第二の三Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 様式第二の三RowDeleted(Me, New 様式第二の三RowChangeEvent(CType(e.Row,様式第二の三Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 様式第二の三RowDeleting(Me, New 様式第二の三RowChangeEvent(CType(e.Row,様式第二の三Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第二の三Row(ByVal row As 様式第二の三Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
