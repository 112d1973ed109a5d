Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七の二_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七の二_OldRow)
        
        ''' <summary>
        ''' Defines all 87 columns: eleven sheet-level fields, fifteen fields repeated across five
        ''' recipient slots, and one more unsuffixed field at the end. No column gets a default
        ''' value, and AllowDBNull keeps its default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here fixes each column's ordinal and the order of elements in the XML
            ' schema. The names are also the XML element names, so after a rename, data written
            ' under the old name no longer maps to its column.
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column公費負担者番号 = New Global.System.Data.DataColumn("公費負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            ' An Integer column such as this one keeps only the numeric value, so any leading
            ' zeros in the source number are not stored.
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
            Me.column単位数単価 = New Global.System.Data.DataColumn("単位数単価", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価)
            ' This unsuffixed 公費受給者番号 is an Integer column. It is separate from the five String
            ' columns 公費受給者番号1 to 公費受給者番号5 below.
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号)
            ' Fields ending in 1 to 5 form five parallel slots, one per recipient on the sheet.
            ' Columns with the same suffix belong to the same recipient, and a slot that is never
            ' filled stays DBNull.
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
            Me.column公費受給者番号1 = New Global.System.Data.DataColumn("公費受給者番号1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号1)
            Me.column公費受給者番号2 = New Global.System.Data.DataColumn("公費受給者番号2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号2)
            Me.column公費受給者番号3 = New Global.System.Data.DataColumn("公費受給者番号3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号3)
            Me.column公費受給者番号4 = New Global.System.Data.DataColumn("公費受給者番号4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号4)
            Me.column公費受給者番号5 = New Global.System.Data.DataColumn("公費受給者番号5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号5)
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
            ' Here フリガナ and 氏名 alternate per slot instead of each running 1 to 5 as the other
            ' groups do, so the ordinals of these ten columns interleave.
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
            ' The start and end of the certification period also alternate per slot, as フリガナ and
            ' 氏名 do.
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
            ' Units and claim amounts are Integer, so they hold whole numbers only, and a value
            ' outside the Int32 range is rejected.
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
            ' This unsuffixed column is separate from the five numbered 担当介護支援専門員番号 columns. It is
            ' added last, so it takes the highest ordinal.
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号)
            ' MaxLength is set only on String columns, and assigning a longer string to one of
            ' them throws. So 50 characters is the limit for every text field here, including 所在地
            ' and the 摘要 notes.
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
            Me.column公費受給者番号1.MaxLength = 50
            Me.column公費受給者番号2.MaxLength = 50
            Me.column公費受給者番号3.MaxLength = 50
            Me.column公費受給者番号4.MaxLength = 50
            Me.column公費受給者番号5.MaxLength = 50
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
        Public Function New様式第七の二_OldRow() As 様式第七の二_OldRow
            ' The row comes back detached, with every column DBNull since no column has a default.
            ' It joins the table only once it is added to Rows.
            Return CType(Me.NewRow,様式第七の二_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates comes from here, including rows from NewRow and rows
            ' made while loading data. That is what lets the typed casts elsewhere in this class
            ' hold.
            Return New 様式第七の二_OldRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This must name the same type that NewRowFromBuilder creates.
            Return GetType(様式第七の二_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs first, then the typed event fires with the same row and
            ' action.
            RaiseEvent 様式第七の二_OldRowChanged(Me, New 様式第七の二_OldRowChangeEvent(CType(e.Row,様式第七の二_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Handlers see the row before the change is committed, and an exception thrown from
            ' one stops the change.
            RaiseEvent 様式第七の二_OldRowChanging(Me, New 様式第七の二_OldRowChangeEvent(CType(e.Row,様式第七の二_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' By the time Deleted fires the row is in the Deleted state, so reading its current
            ' values throws. Read DataRowVersion.Original instead.
            RaiseEvent 様式第七の二_OldRowDeleted(Me, New 様式第七の二_OldRowChangeEvent(CType(e.Row,様式第七の二_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Deleting fires before the row state changes, so current values can still be read
            ' here.
            RaiseEvent 様式第七の二_OldRowDeleting(Me, New 様式第七の二_OldRowChangeEvent(CType(e.Row,様式第七の二_OldRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第七の二_OldRow(ByVal row As 様式第七の二_OldRow)
            ' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so
            ' a later adapter update has no delete to send for it.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh DataSet is created only to read its Namespace and schema. No rows are
            ' involved.
            Dim ds As 介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet()
            ' The first wildcard admits elements from the XML Schema namespace, from zero up with
            ' no upper limit, since Decimal.MaxValue stands for unbounded in MaxOccurs.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates a matched element when a schema for it is known and lets it
            ' through otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace, the
            ' format DataSet uses to carry rows together with their change state. MaxOccurs stays
            ' at its default of one.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes carry fixed values, so a document must state exactly this DataSet's
            ' namespace and this table's type name.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This string must track the class name. Renaming the table class without changing it
            ' leaves the schema naming the old type.
            attribute2.FixedValue = "様式第七の二_OldDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the set already has schemas under this DataSet's target namespace, each one is
            ' serialized and compared byte by byte with this DataSet's own schema before deciding
            ' whether to add it.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds this DataSet's schema and s2 is refilled for each candidate. The
                ' Finally block closes both, including on the early Return.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each Write so that bytes left from the previous
                        ' candidate cannot trail the new one and throw off the length check.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Candidates of a different serialized length are skipped without reading
                        ' a byte. For example, a 4,096-byte schema is never compared with a
                        ' 4,100-byte one.
                        If (s1.Length = s2.Length) Then
                            ' Both streams must be rewound, because Write leaves each positioned
                            ' at its end.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty and the condition does the work: each pass
                            ' reads one byte from each stream, and the loop stops at the end of s1
                            ' or at the first pair of bytes that differ.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match. The set is then treated as
                            ' already holding this schema, so the type is returned without adding
                            ' a second copy.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace is absent from the set or no candidate matched,
            ' so the DataSet schema is added once here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
