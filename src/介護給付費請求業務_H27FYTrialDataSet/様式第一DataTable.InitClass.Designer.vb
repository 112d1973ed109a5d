Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第一DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第一Row)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column事業者番号 As Global.System.Data.DataColumn
        
        Private column請求事業所名称 As Global.System.Data.DataColumn
        
        Private column請求事業所郵便番号 As Global.System.Data.DataColumn
        
        Private column請求事業所所在地 As Global.System.Data.DataColumn
        
        Private column請求事業所連絡先 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険請求件数合計 As Global.System.Data.DataColumn
        
        Private column保険請求単位数合計 As Global.System.Data.DataColumn
        
        Private column保険請求費用合計 As Global.System.Data.DataColumn
        
        Private column保険請求保険請求額合計 As Global.System.Data.DataColumn
        
        Private column保険請求公費請求額合計 As Global.System.Data.DataColumn
        
        Private column保険請求利用者負担合計 As Global.System.Data.DataColumn
        
        Private column居宅介護支援件数 As Global.System.Data.DataColumn
        
        Private column居宅介護支援単位数 As Global.System.Data.DataColumn
        
        Private column居宅介護支援費用合計 As Global.System.Data.DataColumn
        
        Private column居宅介護支援保険請求額 As Global.System.Data.DataColumn
        
        Private column居宅介護支援公費請求額 As Global.System.Data.DataColumn
        
        Private column居宅介護支援利用者負担 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス件数 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス単位数 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス費用合計 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス保険請求額 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス公費請求額 As Global.System.Data.DataColumn
        
        Private column居宅サービス施設サービス利用者負担 As Global.System.Data.DataColumn
        
        Private column生保居宅施設サービス件数 As Global.System.Data.DataColumn
        
        Private column生保居宅施設サービス単位数 As Global.System.Data.DataColumn
        
        Private column生保居宅施設サービス費用合計 As Global.System.Data.DataColumn
        
        Private column生保居宅施設サービス公費請求額 As Global.System.Data.DataColumn
        
        Private column生保居宅介護支援件数 As Global.System.Data.DataColumn
        
        Private column生保居宅介護支援単位数 As Global.System.Data.DataColumn
        
        Private column生保居宅介護支援費用合計 As Global.System.Data.DataColumn
        
        Private column生保居宅介護支援公費請求額 As Global.System.Data.DataColumn
        
        Private column感染症件数 As Global.System.Data.DataColumn
        
        Private column感染症単位数 As Global.System.Data.DataColumn
        
        Private column感染症費用合計 As Global.System.Data.DataColumn
        
        Private column感染症公費請求額 As Global.System.Data.DataColumn
        
        Private column障自通院医療件数 As Global.System.Data.DataColumn
        
        Private column障自通院医療単位数 As Global.System.Data.DataColumn
        
        Private column障自通院医療費用合計 As Global.System.Data.DataColumn
        
        Private column障自通院医療公費請求額 As Global.System.Data.DataColumn
        
        Private column障自更正医療件数 As Global.System.Data.DataColumn
        
        Private column障自更正医療単位数 As Global.System.Data.DataColumn
        
        Private column障自更正医療費用合計 As Global.System.Data.DataColumn
        
        Private column障自更正医療公費請求額 As Global.System.Data.DataColumn
        
        Private column原爆一般件数 As Global.System.Data.DataColumn
        
        Private column原爆一般単位数 As Global.System.Data.DataColumn
        
        Private column原爆一般費用合計 As Global.System.Data.DataColumn
        
        Private column原爆一般公費請求額 As Global.System.Data.DataColumn
        
        Private column特定疾患件数 As Global.System.Data.DataColumn
        
        Private column特定疾患単位数 As Global.System.Data.DataColumn
        
        Private column特定疾患費用合計 As Global.System.Data.DataColumn
        
        Private column特定疾患公費請求額 As Global.System.Data.DataColumn
        
        Private column被爆者助成件数 As Global.System.Data.DataColumn
        
        Private column被爆者助成単位数 As Global.System.Data.DataColumn
        
        Private column被爆者助成費用合計 As Global.System.Data.DataColumn
        
        Private column被爆者助成公費請求額 As Global.System.Data.DataColumn
        
        Private column被爆体験者件数 As Global.System.Data.DataColumn
        
        Private column被爆体験者単位数 As Global.System.Data.DataColumn
        
        Private column被爆体験者費用合計 As Global.System.Data.DataColumn
        
        Private column被爆体験者公費請求額 As Global.System.Data.DataColumn
        
        Private column有機ヒ素緊急措置件数 As Global.System.Data.DataColumn
        
        Private column有機ヒ素緊急措置単位数 As Global.System.Data.DataColumn
        
        Private column有機ヒ素緊急措置費用合計 As Global.System.Data.DataColumn
        
        Private column有機ヒ素緊急措置公費請求額 As Global.System.Data.DataColumn
        
        Private column水俣病総合対策メチル水銀件数 As Global.System.Data.DataColumn
        
        Private column水俣病総合対策メチル水銀単位数 As Global.System.Data.DataColumn
        
        Private column水俣病総合対策メチル水銀費用合計 As Global.System.Data.DataColumn
        
        Private column水俣病総合対策メチル水銀公費請求額 As Global.System.Data.DataColumn
        
        Private column石綿救済措置件数 As Global.System.Data.DataColumn
        
        Private column石綿救済措置単位数 As Global.System.Data.DataColumn
        
        Private column石綿救済措置費用合計 As Global.System.Data.DataColumn
        
        Private column石綿救済措置公費請求額 As Global.System.Data.DataColumn
        
        Private column障害者支援措置件数 As Global.System.Data.DataColumn
        
        Private column障害者支援措置単位数 As Global.System.Data.DataColumn
        
        Private column障害者支援措置費用合計 As Global.System.Data.DataColumn
        
        Private column障害者支援措置公費請求額 As Global.System.Data.DataColumn
        
        Private column中国残留邦人等件数 As Global.System.Data.DataColumn
        
        Private column中国残留邦人等単位数 As Global.System.Data.DataColumn
        
        Private column中国残留邦人等費用合計 As Global.System.Data.DataColumn
        
        Private column中国残留邦人等公費請求額 As Global.System.Data.DataColumn
        
        Private column公費請求公費請求額合計 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column事業者番号 = New Global.System.Data.DataColumn("事業者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業者番号)
            Me.column請求事業所名称 = New Global.System.Data.DataColumn("請求事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業所名称)
            Me.column請求事業所郵便番号 = New Global.System.Data.DataColumn("請求事業所郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業所郵便番号)
            Me.column請求事業所所在地 = New Global.System.Data.DataColumn("請求事業所所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業所所在地)
            Me.column請求事業所連絡先 = New Global.System.Data.DataColumn("請求事業所連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業所連絡先)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険請求件数合計 = New Global.System.Data.DataColumn("保険請求件数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求件数合計)
            Me.column保険請求単位数合計 = New Global.System.Data.DataColumn("保険請求単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求単位数合計)
            Me.column保険請求費用合計 = New Global.System.Data.DataColumn("保険請求費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求費用合計)
            Me.column保険請求保険請求額合計 = New Global.System.Data.DataColumn("保険請求保険請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求保険請求額合計)
            Me.column保険請求公費請求額合計 = New Global.System.Data.DataColumn("保険請求公費請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求公費請求額合計)
            Me.column保険請求利用者負担合計 = New Global.System.Data.DataColumn("保険請求利用者負担合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険請求利用者負担合計)
            Me.column居宅介護支援件数 = New Global.System.Data.DataColumn("居宅介護支援件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援件数)
            Me.column居宅介護支援単位数 = New Global.System.Data.DataColumn("居宅介護支援単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援単位数)
            Me.column居宅介護支援費用合計 = New Global.System.Data.DataColumn("居宅介護支援費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援費用合計)
            Me.column居宅介護支援保険請求額 = New Global.System.Data.DataColumn("居宅介護支援保険請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援保険請求額)
            Me.column居宅介護支援公費請求額 = New Global.System.Data.DataColumn("居宅介護支援公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援公費請求額)
            Me.column居宅介護支援利用者負担 = New Global.System.Data.DataColumn("居宅介護支援利用者負担", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援利用者負担)
            Me.column居宅サービス施設サービス件数 = New Global.System.Data.DataColumn("居宅サービス施設サービス件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス件数)
            Me.column居宅サービス施設サービス単位数 = New Global.System.Data.DataColumn("居宅サービス施設サービス単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス単位数)
            Me.column居宅サービス施設サービス費用合計 = New Global.System.Data.DataColumn("居宅サービス施設サービス費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス費用合計)
            Me.column居宅サービス施設サービス保険請求額 = New Global.System.Data.DataColumn("居宅サービス施設サービス保険請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス保険請求額)
            Me.column居宅サービス施設サービス公費請求額 = New Global.System.Data.DataColumn("居宅サービス施設サービス公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス公費請求額)
            Me.column居宅サービス施設サービス利用者負担 = New Global.System.Data.DataColumn("居宅サービス施設サービス利用者負担", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス施設サービス利用者負担)
            Me.column生保居宅施設サービス件数 = New Global.System.Data.DataColumn("生保居宅施設サービス件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅施設サービス件数)
            Me.column生保居宅施設サービス単位数 = New Global.System.Data.DataColumn("生保居宅施設サービス単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅施設サービス単位数)
            Me.column生保居宅施設サービス費用合計 = New Global.System.Data.DataColumn("生保居宅施設サービス費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅施設サービス費用合計)
            Me.column生保居宅施設サービス公費請求額 = New Global.System.Data.DataColumn("生保居宅施設サービス公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅施設サービス公費請求額)
            Me.column生保居宅介護支援件数 = New Global.System.Data.DataColumn("生保居宅介護支援件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅介護支援件数)
            Me.column生保居宅介護支援単位数 = New Global.System.Data.DataColumn("生保居宅介護支援単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅介護支援単位数)
            Me.column生保居宅介護支援費用合計 = New Global.System.Data.DataColumn("生保居宅介護支援費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅介護支援費用合計)
            Me.column生保居宅介護支援公費請求額 = New Global.System.Data.DataColumn("生保居宅介護支援公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生保居宅介護支援公費請求額)
            Me.column感染症件数 = New Global.System.Data.DataColumn("感染症件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column感染症件数)
            Me.column感染症単位数 = New Global.System.Data.DataColumn("感染症単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column感染症単位数)
            Me.column感染症費用合計 = New Global.System.Data.DataColumn("感染症費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column感染症費用合計)
            Me.column感染症公費請求額 = New Global.System.Data.DataColumn("感染症公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column感染症公費請求額)
            Me.column障自通院医療件数 = New Global.System.Data.DataColumn("障自通院医療件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自通院医療件数)
            Me.column障自通院医療単位数 = New Global.System.Data.DataColumn("障自通院医療単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自通院医療単位数)
            Me.column障自通院医療費用合計 = New Global.System.Data.DataColumn("障自通院医療費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自通院医療費用合計)
            Me.column障自通院医療公費請求額 = New Global.System.Data.DataColumn("障自通院医療公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自通院医療公費請求額)
            Me.column障自更正医療件数 = New Global.System.Data.DataColumn("障自更正医療件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自更正医療件数)
            Me.column障自更正医療単位数 = New Global.System.Data.DataColumn("障自更正医療単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自更正医療単位数)
            Me.column障自更正医療費用合計 = New Global.System.Data.DataColumn("障自更正医療費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自更正医療費用合計)
            Me.column障自更正医療公費請求額 = New Global.System.Data.DataColumn("障自更正医療公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障自更正医療公費請求額)
            Me.column原爆一般件数 = New Global.System.Data.DataColumn("原爆一般件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原爆一般件数)
            Me.column原爆一般単位数 = New Global.System.Data.DataColumn("原爆一般単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原爆一般単位数)
            Me.column原爆一般費用合計 = New Global.System.Data.DataColumn("原爆一般費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原爆一般費用合計)
            Me.column原爆一般公費請求額 = New Global.System.Data.DataColumn("原爆一般公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原爆一般公費請求額)
            Me.column特定疾患件数 = New Global.System.Data.DataColumn("特定疾患件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定疾患件数)
            Me.column特定疾患単位数 = New Global.System.Data.DataColumn("特定疾患単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定疾患単位数)
            Me.column特定疾患費用合計 = New Global.System.Data.DataColumn("特定疾患費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定疾患費用合計)
            Me.column特定疾患公費請求額 = New Global.System.Data.DataColumn("特定疾患公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定疾患公費請求額)
            Me.column被爆者助成件数 = New Global.System.Data.DataColumn("被爆者助成件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆者助成件数)
            Me.column被爆者助成単位数 = New Global.System.Data.DataColumn("被爆者助成単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆者助成単位数)
            Me.column被爆者助成費用合計 = New Global.System.Data.DataColumn("被爆者助成費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆者助成費用合計)
            Me.column被爆者助成公費請求額 = New Global.System.Data.DataColumn("被爆者助成公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆者助成公費請求額)
            Me.column被爆体験者件数 = New Global.System.Data.DataColumn("被爆体験者件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆体験者件数)
            Me.column被爆体験者単位数 = New Global.System.Data.DataColumn("被爆体験者単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆体験者単位数)
            Me.column被爆体験者費用合計 = New Global.System.Data.DataColumn("被爆体験者費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆体験者費用合計)
            Me.column被爆体験者公費請求額 = New Global.System.Data.DataColumn("被爆体験者公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被爆体験者公費請求額)
            Me.column有機ヒ素緊急措置件数 = New Global.System.Data.DataColumn("有機ヒ素緊急措置件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有機ヒ素緊急措置件数)
            Me.column有機ヒ素緊急措置単位数 = New Global.System.Data.DataColumn("有機ヒ素緊急措置単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有機ヒ素緊急措置単位数)
            Me.column有機ヒ素緊急措置費用合計 = New Global.System.Data.DataColumn("有機ヒ素緊急措置費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有機ヒ素緊急措置費用合計)
            Me.column有機ヒ素緊急措置公費請求額 = New Global.System.Data.DataColumn("有機ヒ素緊急措置公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有機ヒ素緊急措置公費請求額)
            Me.column水俣病総合対策メチル水銀件数 = New Global.System.Data.DataColumn("水俣病総合対策メチル水銀件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column水俣病総合対策メチル水銀件数)
            Me.column水俣病総合対策メチル水銀単位数 = New Global.System.Data.DataColumn("水俣病総合対策メチル水銀単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column水俣病総合対策メチル水銀単位数)
            Me.column水俣病総合対策メチル水銀費用合計 = New Global.System.Data.DataColumn("水俣病総合対策メチル水銀費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column水俣病総合対策メチル水銀費用合計)
            Me.column水俣病総合対策メチル水銀公費請求額 = New Global.System.Data.DataColumn("水俣病総合対策メチル水銀公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column水俣病総合対策メチル水銀公費請求額)
            Me.column石綿救済措置件数 = New Global.System.Data.DataColumn("石綿救済措置件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column石綿救済措置件数)
            Me.column石綿救済措置単位数 = New Global.System.Data.DataColumn("石綿救済措置単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column石綿救済措置単位数)
            Me.column石綿救済措置費用合計 = New Global.System.Data.DataColumn("石綿救済措置費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column石綿救済措置費用合計)
            Me.column石綿救済措置公費請求額 = New Global.System.Data.DataColumn("石綿救済措置公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column石綿救済措置公費請求額)
            Me.column障害者支援措置件数 = New Global.System.Data.DataColumn("障害者支援措置件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障害者支援措置件数)
            Me.column障害者支援措置単位数 = New Global.System.Data.DataColumn("障害者支援措置単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障害者支援措置単位数)
            Me.column障害者支援措置費用合計 = New Global.System.Data.DataColumn("障害者支援措置費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障害者支援措置費用合計)
            Me.column障害者支援措置公費請求額 = New Global.System.Data.DataColumn("障害者支援措置公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column障害者支援措置公費請求額)
            Me.column中国残留邦人等件数 = New Global.System.Data.DataColumn("中国残留邦人等件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中国残留邦人等件数)
            Me.column中国残留邦人等単位数 = New Global.System.Data.DataColumn("中国残留邦人等単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中国残留邦人等単位数)
            Me.column中国残留邦人等費用合計 = New Global.System.Data.DataColumn("中国残留邦人等費用合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中国残留邦人等費用合計)
            Me.column中国残留邦人等公費請求額 = New Global.System.Data.DataColumn("中国残留邦人等公費請求額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中国残留邦人等公費請求額)
            Me.column公費請求公費請求額合計 = New Global.System.Data.DataColumn("公費請求公費請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費請求公費請求額合計)
            Me.column事業者番号.MaxLength = 50
            Me.column請求事業所名称.MaxLength = 50
            Me.column請求事業所郵便番号.MaxLength = 50
            Me.column請求事業所所在地.MaxLength = 50
            Me.column請求事業所連絡先.MaxLength = 50
            Me.column実施年月.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第一Row() As 様式第一Row
            Return CType(Me.NewRow,様式第一Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第一Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第一Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第一RowChanged(Me, New 様式第一RowChangeEvent(CType(e.Row,様式第一Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 様式第一RowChanging(Me, New 様式第一RowChangeEvent(CType(e.Row,様式第一Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 様式第一RowDeleted(Me, New 様式第一RowChangeEvent(CType(e.Row,様式第一Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 様式第一RowDeleting(Me, New 様式第一RowChangeEvent(CType(e.Row,様式第一Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第一Row(ByVal row As 様式第一Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As 介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "様式第一DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
