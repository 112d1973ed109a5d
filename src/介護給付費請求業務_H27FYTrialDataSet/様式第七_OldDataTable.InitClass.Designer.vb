Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七_OldRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column居宅介護支援事業者事業所番号 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業者事業所番号)
            Me.column居宅介護支援事業者事業所名称 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業者事業所名称)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号)
            Me.column所在地 = New Global.System.Data.DataColumn("所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所在地)
            Me.column連絡先 = New Global.System.Data.DataColumn("連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column連絡先)
            Me.column単位数単価 = New Global.System.Data.DataColumn("単位数単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価)
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号)
            Me.column被保険者番号1 = New Global.System.Data.DataColumn("被保険者番号1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号1)
            Me.column被保険者番号2 = New Global.System.Data.DataColumn("被保険者番号2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号2)
            Me.column被保険者番号3 = New Global.System.Data.DataColumn("被保険者番号3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号3)
            Me.column被保険者番号4 = New Global.System.Data.DataColumn("被保険者番号4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号4)
            Me.column被保険者番号5 = New Global.System.Data.DataColumn("被保険者番号5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号5)
            Me.column公費受給者番号11 = New Global.System.Data.DataColumn("公費受給者番号11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号11)
            Me.column公費受給者番号12 = New Global.System.Data.DataColumn("公費受給者番号12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号12)
            Me.column公費受給者番号13 = New Global.System.Data.DataColumn("公費受給者番号13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号13)
            Me.column公費受給者番号14 = New Global.System.Data.DataColumn("公費受給者番号14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号14)
            Me.column公費受給者番号15 = New Global.System.Data.DataColumn("公費受給者番号15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号15)
            Me.column公費受給者番号21 = New Global.System.Data.DataColumn("公費受給者番号21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号21)
            Me.column公費受給者番号22 = New Global.System.Data.DataColumn("公費受給者番号22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号22)
            Me.column公費受給者番号23 = New Global.System.Data.DataColumn("公費受給者番号23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号23)
            Me.column公費受給者番号24 = New Global.System.Data.DataColumn("公費受給者番号24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号24)
            Me.column公費受給者番号25 = New Global.System.Data.DataColumn("公費受給者番号25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号25)
            Me.column公費受給者番号31 = New Global.System.Data.DataColumn("公費受給者番号31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号31)
            Me.column公費受給者番号32 = New Global.System.Data.DataColumn("公費受給者番号32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号32)
            Me.column公費受給者番号33 = New Global.System.Data.DataColumn("公費受給者番号33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号33)
            Me.column公費受給者番号34 = New Global.System.Data.DataColumn("公費受給者番号34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号34)
            Me.column公費受給者番号35 = New Global.System.Data.DataColumn("公費受給者番号35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号35)
            Me.column生年月日1 = New Global.System.Data.DataColumn("生年月日1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日1)
            Me.column生年月日2 = New Global.System.Data.DataColumn("生年月日2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日2)
            Me.column生年月日3 = New Global.System.Data.DataColumn("生年月日3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日3)
            Me.column生年月日4 = New Global.System.Data.DataColumn("生年月日4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日4)
            Me.column生年月日5 = New Global.System.Data.DataColumn("生年月日5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日5)
            Me.column要介護状態区分1 = New Global.System.Data.DataColumn("要介護状態区分1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分1)
            Me.column要介護状態区分2 = New Global.System.Data.DataColumn("要介護状態区分2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分2)
            Me.column要介護状態区分3 = New Global.System.Data.DataColumn("要介護状態区分3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分3)
            Me.column要介護状態区分4 = New Global.System.Data.DataColumn("要介護状態区分4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分4)
            Me.column要介護状態区分5 = New Global.System.Data.DataColumn("要介護状態区分5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分5)
            Me.columnフリガナ1 = New Global.System.Data.DataColumn("フリガナ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ1)
            Me.column氏名1 = New Global.System.Data.DataColumn("氏名1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名1)
            Me.columnフリガナ2 = New Global.System.Data.DataColumn("フリガナ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ2)
            Me.column氏名2 = New Global.System.Data.DataColumn("氏名2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名2)
            Me.columnフリガナ3 = New Global.System.Data.DataColumn("フリガナ3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ3)
            Me.column氏名3 = New Global.System.Data.DataColumn("氏名3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名3)
            Me.columnフリガナ4 = New Global.System.Data.DataColumn("フリガナ4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ4)
            Me.column氏名4 = New Global.System.Data.DataColumn("氏名4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名4)
            Me.columnフリガナ5 = New Global.System.Data.DataColumn("フリガナ5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ5)
            Me.column氏名5 = New Global.System.Data.DataColumn("氏名5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名5)
            Me.column性別1 = New Global.System.Data.DataColumn("性別1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別1)
            Me.column性別2 = New Global.System.Data.DataColumn("性別2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別2)
            Me.column性別3 = New Global.System.Data.DataColumn("性別3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別3)
            Me.column性別4 = New Global.System.Data.DataColumn("性別4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別4)
            Me.column性別5 = New Global.System.Data.DataColumn("性別5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別5)
            Me.column認定有効期間開始1 = New Global.System.Data.DataColumn("認定有効期間開始1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始1)
            Me.column認定有効期間終了1 = New Global.System.Data.DataColumn("認定有効期間終了1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了1)
            Me.column認定有効期間開始2 = New Global.System.Data.DataColumn("認定有効期間開始2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始2)
            Me.column認定有効期間終了2 = New Global.System.Data.DataColumn("認定有効期間終了2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了2)
            Me.column認定有効期間開始3 = New Global.System.Data.DataColumn("認定有効期間開始3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始3)
            Me.column認定有効期間終了3 = New Global.System.Data.DataColumn("認定有効期間終了3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了3)
            Me.column認定有効期間開始4 = New Global.System.Data.DataColumn("認定有効期間開始4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始4)
            Me.column認定有効期間終了4 = New Global.System.Data.DataColumn("認定有効期間終了4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了4)
            Me.column認定有効期間開始5 = New Global.System.Data.DataColumn("認定有効期間開始5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始5)
            Me.column認定有効期間終了5 = New Global.System.Data.DataColumn("認定有効期間終了5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了5)
            Me.column担当介護支援専門員番号1 = New Global.System.Data.DataColumn("担当介護支援専門員番号1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号1)
            Me.column担当介護支援専門員番号2 = New Global.System.Data.DataColumn("担当介護支援専門員番号2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号2)
            Me.column担当介護支援専門員番号3 = New Global.System.Data.DataColumn("担当介護支援専門員番号3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号3)
            Me.column担当介護支援専門員番号4 = New Global.System.Data.DataColumn("担当介護支援専門員番号4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号4)
            Me.column担当介護支援専門員番号5 = New Global.System.Data.DataColumn("担当介護支援専門員番号5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号5)
            Me.column居宅サービス計画届出年月日1 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日1)
            Me.column居宅サービス計画届出年月日2 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日2)
            Me.column居宅サービス計画届出年月日3 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日3)
            Me.column居宅サービス計画届出年月日4 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日4)
            Me.column居宅サービス計画届出年月日5 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日5)
            Me.columnサービスコード1 = New Global.System.Data.DataColumn("サービスコード1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード1)
            Me.columnサービスコード2 = New Global.System.Data.DataColumn("サービスコード2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード2)
            Me.columnサービスコード3 = New Global.System.Data.DataColumn("サービスコード3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード3)
            Me.columnサービスコード4 = New Global.System.Data.DataColumn("サービスコード4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード4)
            Me.columnサービスコード5 = New Global.System.Data.DataColumn("サービスコード5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード5)
            Me.column単位数1 = New Global.System.Data.DataColumn("単位数1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数1)
            Me.column単位数2 = New Global.System.Data.DataColumn("単位数2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数2)
            Me.column単位数3 = New Global.System.Data.DataColumn("単位数3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数3)
            Me.column単位数4 = New Global.System.Data.DataColumn("単位数4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数4)
            Me.column単位数5 = New Global.System.Data.DataColumn("単位数5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数5)
            Me.column請求金額1 = New Global.System.Data.DataColumn("請求金額1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額1)
            Me.column請求金額2 = New Global.System.Data.DataColumn("請求金額2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額2)
            Me.column請求金額3 = New Global.System.Data.DataColumn("請求金額3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額3)
            Me.column請求金額4 = New Global.System.Data.DataColumn("請求金額4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額4)
            Me.column請求金額5 = New Global.System.Data.DataColumn("請求金額5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額5)
            Me.column摘要1 = New Global.System.Data.DataColumn("摘要1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要1)
            Me.column摘要2 = New Global.System.Data.DataColumn("摘要2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要2)
            Me.column摘要3 = New Global.System.Data.DataColumn("摘要3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要3)
            Me.column摘要4 = New Global.System.Data.DataColumn("摘要4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要4)
            Me.column摘要5 = New Global.System.Data.DataColumn("摘要5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要5)
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column実施年月.MaxLength = 50
            Me.column居宅介護支援事業者事業所番号.MaxLength = 50
            Me.column居宅介護支援事業者事業所名称.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column所在地.MaxLength = 50
            Me.column連絡先.MaxLength = 50
            Me.column被保険者番号1.MaxLength = 50
            Me.column被保険者番号2.MaxLength = 50
            Me.column被保険者番号3.MaxLength = 50
            Me.column被保険者番号4.MaxLength = 50
            Me.column被保険者番号5.MaxLength = 50
            Me.column公費受給者番号11.MaxLength = 50
            Me.column公費受給者番号12.MaxLength = 50
            Me.column公費受給者番号13.MaxLength = 50
            Me.column公費受給者番号14.MaxLength = 50
            Me.column公費受給者番号15.MaxLength = 50
            Me.column公費受給者番号21.MaxLength = 50
            Me.column公費受給者番号22.MaxLength = 50
            Me.column公費受給者番号23.MaxLength = 50
            Me.column公費受給者番号24.MaxLength = 50
            Me.column公費受給者番号25.MaxLength = 50
            Me.column公費受給者番号31.MaxLength = 50
            Me.column公費受給者番号32.MaxLength = 50
            Me.column公費受給者番号33.MaxLength = 50
            Me.column公費受給者番号34.MaxLength = 50
            Me.column公費受給者番号35.MaxLength = 50
            Me.column生年月日1.MaxLength = 50
            Me.column生年月日2.MaxLength = 50
            Me.column生年月日3.MaxLength = 50
            Me.column生年月日4.MaxLength = 50
            Me.column生年月日5.MaxLength = 50
            Me.column要介護状態区分1.MaxLength = 50
            Me.column要介護状態区分2.MaxLength = 50
            Me.column要介護状態区分3.MaxLength = 50
            Me.column要介護状態区分4.MaxLength = 50
            Me.column要介護状態区分5.MaxLength = 50
            Me.columnフリガナ1.MaxLength = 50
            Me.column氏名1.MaxLength = 50
            Me.columnフリガナ2.MaxLength = 50
            Me.column氏名2.MaxLength = 50
            Me.columnフリガナ3.MaxLength = 50
            Me.column氏名3.MaxLength = 50
            Me.columnフリガナ4.MaxLength = 50
            Me.column氏名4.MaxLength = 50
            Me.columnフリガナ5.MaxLength = 50
            Me.column氏名5.MaxLength = 50
            Me.column性別1.MaxLength = 50
            Me.column性別2.MaxLength = 50
            Me.column性別3.MaxLength = 50
            Me.column性別4.MaxLength = 50
            Me.column性別5.MaxLength = 50
            Me.column認定有効期間開始1.MaxLength = 50
            Me.column認定有効期間終了1.MaxLength = 50
            Me.column認定有効期間開始2.MaxLength = 50
            Me.column認定有効期間終了2.MaxLength = 50
            Me.column認定有効期間開始3.MaxLength = 50
            Me.column認定有効期間終了3.MaxLength = 50
            Me.column認定有効期間開始4.MaxLength = 50
            Me.column認定有効期間終了4.MaxLength = 50
            Me.column認定有効期間開始5.MaxLength = 50
            Me.column認定有効期間終了5.MaxLength = 50
            Me.column担当介護支援専門員番号1.MaxLength = 50
            Me.column担当介護支援専門員番号2.MaxLength = 50
            Me.column担当介護支援専門員番号3.MaxLength = 50
            Me.column担当介護支援専門員番号4.MaxLength = 50
            Me.column担当介護支援専門員番号5.MaxLength = 50
            Me.column居宅サービス計画届出年月日1.MaxLength = 50
            Me.column居宅サービス計画届出年月日2.MaxLength = 50
            Me.column居宅サービス計画届出年月日3.MaxLength = 50
            Me.column居宅サービス計画届出年月日4.MaxLength = 50
            Me.column居宅サービス計画届出年月日5.MaxLength = 50
            Me.columnサービスコード1.MaxLength = 50
            Me.columnサービスコード2.MaxLength = 50
            Me.columnサービスコード3.MaxLength = 50
            Me.columnサービスコード4.MaxLength = 50
            Me.columnサービスコード5.MaxLength = 50
            Me.column摘要1.MaxLength = 50
            Me.column摘要2.MaxLength = 50
            Me.column摘要3.MaxLength = 50
            Me.column摘要4.MaxLength = 50
            Me.column摘要5.MaxLength = 50
            Me.column担当介護支援専門員番号.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第七_OldRow() As 様式第七_OldRow
            Return CType(Me.NewRow,様式第七_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第七_OldRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第七_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第七_OldRowChanged(Me, New 様式第七_OldRowChangeEvent(CType(e.Row,様式第七_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 様式第七_OldRowChanging(Me, New 様式第七_OldRowChangeEvent(CType(e.Row,様式第七_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 様式第七_OldRowDeleted(Me, New 様式第七_OldRowChangeEvent(CType(e.Row,様式第七_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 様式第七_OldRowDeleting(Me, New 様式第七_OldRowChangeEvent(CType(e.Row,様式第七_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第七_OldRow(ByVal row As 様式第七_OldRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
