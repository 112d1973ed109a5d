Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class 公費給付DataTable
        Inherits Global.System.Data.TypedTableBase(Of 公費給付Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column認定証公費負担者番号 = New Global.System.Data.DataColumn("認定証公費負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定証公費負担者番号)
            Me.column介護券公費負担者番号 = New Global.System.Data.DataColumn("介護券公費負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護券公費負担者番号)
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号)
            Me.column公費給付率1 = New Global.System.Data.DataColumn("公費給付率1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費給付率1)
            Me.column公費給付率2 = New Global.System.Data.DataColumn("公費給付率2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費給付率2)
            Me.column公費給付率3 = New Global.System.Data.DataColumn("公費給付率3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費給付率3)
            Me.column生活保護 = New Global.System.Data.DataColumn("生活保護", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生活保護)
            Me.column訪問介護介護保険 = New Global.System.Data.DataColumn("訪問介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護介護保険)
            Me.column訪問介護結核 = New Global.System.Data.DataColumn("訪問介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護結核)
            Me.column訪問介護精神 = New Global.System.Data.DataColumn("訪問介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護精神)
            Me.column訪問介護その他 = New Global.System.Data.DataColumn("訪問介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護その他)
            Me.column訪問介護本人負担額 = New Global.System.Data.DataColumn("訪問介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護本人負担額)
            Me.column訪問入浴介護介護保険 = New Global.System.Data.DataColumn("訪問入浴介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護介護保険)
            Me.column訪問入浴介護結核 = New Global.System.Data.DataColumn("訪問入浴介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護結核)
            Me.column訪問入浴介護精神 = New Global.System.Data.DataColumn("訪問入浴介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護精神)
            Me.column訪問入浴介護その他 = New Global.System.Data.DataColumn("訪問入浴介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護その他)
            Me.column訪問入浴介護本人負担額 = New Global.System.Data.DataColumn("訪問入浴介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護本人負担額)
            Me.column福祉用具貸与介護保険 = New Global.System.Data.DataColumn("福祉用具貸与介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与介護保険)
            Me.column福祉用具貸与結核 = New Global.System.Data.DataColumn("福祉用具貸与結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与結核)
            Me.column福祉用具貸与精神 = New Global.System.Data.DataColumn("福祉用具貸与精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与精神)
            Me.column福祉用具貸与その他 = New Global.System.Data.DataColumn("福祉用具貸与その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与その他)
            Me.column福祉用具貸与本人負担額 = New Global.System.Data.DataColumn("福祉用具貸与本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与本人負担額)
            Me.column訪問看護介護保険 = New Global.System.Data.DataColumn("訪問看護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護介護保険)
            Me.column訪問看護結核 = New Global.System.Data.DataColumn("訪問看護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護結核)
            Me.column訪問看護精神 = New Global.System.Data.DataColumn("訪問看護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護精神)
            Me.column訪問看護その他 = New Global.System.Data.DataColumn("訪問看護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護その他)
            Me.column訪問看護本人負担額 = New Global.System.Data.DataColumn("訪問看護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護本人負担額)
            Me.column訪問リハ介護保険 = New Global.System.Data.DataColumn("訪問リハ介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ介護保険)
            Me.column訪問リハ結核 = New Global.System.Data.DataColumn("訪問リハ結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ結核)
            Me.column訪問リハ精神 = New Global.System.Data.DataColumn("訪問リハ精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ精神)
            Me.column訪問リハその他 = New Global.System.Data.DataColumn("訪問リハその他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハその他)
            Me.column訪問リハ本人負担額 = New Global.System.Data.DataColumn("訪問リハ本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ本人負担額)
            Me.column通所介護介護保険 = New Global.System.Data.DataColumn("通所介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護介護保険)
            Me.column通所介護結核 = New Global.System.Data.DataColumn("通所介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護結核)
            Me.column通所介護精神 = New Global.System.Data.DataColumn("通所介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護精神)
            Me.column通所介護その他 = New Global.System.Data.DataColumn("通所介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護その他)
            Me.column通所介護本人負担額 = New Global.System.Data.DataColumn("通所介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護本人負担額)
            Me.column通所リハ介護保険 = New Global.System.Data.DataColumn("通所リハ介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ介護保険)
            Me.column通所リハ結核 = New Global.System.Data.DataColumn("通所リハ結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ結核)
            Me.column通所リハ精神 = New Global.System.Data.DataColumn("通所リハ精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ精神)
            Me.column通所リハその他 = New Global.System.Data.DataColumn("通所リハその他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハその他)
            Me.column通所リハ本人負担額 = New Global.System.Data.DataColumn("通所リハ本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ本人負担額)
            Me.column居宅療養管理指導介護保険 = New Global.System.Data.DataColumn("居宅療養管理指導介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導介護保険)
            Me.column居宅療養管理指導結核 = New Global.System.Data.DataColumn("居宅療養管理指導結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導結核)
            Me.column居宅療養管理指導精神 = New Global.System.Data.DataColumn("居宅療養管理指導精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導精神)
            Me.column居宅療養管理指導その他 = New Global.System.Data.DataColumn("居宅療養管理指導その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導その他)
            Me.column居宅療養管理指導本人負担額 = New Global.System.Data.DataColumn("居宅療養管理指導本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導本人負担額)
            Me.column短期入所生活介護介護保険 = New Global.System.Data.DataColumn("短期入所生活介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護介護保険)
            Me.column短期入所生活介護結核 = New Global.System.Data.DataColumn("短期入所生活介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護結核)
            Me.column短期入所生活介護精神 = New Global.System.Data.DataColumn("短期入所生活介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護精神)
            Me.column短期入所生活介護その他 = New Global.System.Data.DataColumn("短期入所生活介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護その他)
            Me.column短期入所生活介護本人負担額 = New Global.System.Data.DataColumn("短期入所生活介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護本人負担額)
            Me.column短期入所療養介護介護保険 = New Global.System.Data.DataColumn("短期入所療養介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護介護保険)
            Me.column短期入所療養介護結核 = New Global.System.Data.DataColumn("短期入所療養介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護結核)
            Me.column短期入所療養介護精神 = New Global.System.Data.DataColumn("短期入所療養介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護精神)
            Me.column短期入所療養介護その他 = New Global.System.Data.DataColumn("短期入所療養介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護その他)
            Me.column短期入所療養介護本人負担額 = New Global.System.Data.DataColumn("短期入所療養介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護本人負担額)
            Me.column痴呆対応型共同生活介護介護保険 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護介護保険)
            Me.column痴呆対応型共同生活介護結核 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護結核)
            Me.column痴呆対応型共同生活介護精神 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護精神)
            Me.column痴呆対応型共同生活介護その他 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護その他)
            Me.column痴呆対応型共同生活介護本人負担額 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護本人負担額)
            Me.column特定施設入所者生活介護介護保険 = New Global.System.Data.DataColumn("特定施設入所者生活介護介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護介護保険)
            Me.column特定施設入所者生活介護結核 = New Global.System.Data.DataColumn("特定施設入所者生活介護結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護結核)
            Me.column特定施設入所者生活介護精神 = New Global.System.Data.DataColumn("特定施設入所者生活介護精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護精神)
            Me.column特定施設入所者生活介護その他 = New Global.System.Data.DataColumn("特定施設入所者生活介護その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護その他)
            Me.column特定施設入所者生活介護本人負担額 = New Global.System.Data.DataColumn("特定施設入所者生活介護本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護本人負担額)
            Me.column介護老人福祉施設介護保険 = New Global.System.Data.DataColumn("介護老人福祉施設介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設介護保険)
            Me.column介護老人福祉施設結核 = New Global.System.Data.DataColumn("介護老人福祉施設結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設結核)
            Me.column介護老人福祉施設精神 = New Global.System.Data.DataColumn("介護老人福祉施設精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設精神)
            Me.column介護老人福祉施設その他 = New Global.System.Data.DataColumn("介護老人福祉施設その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設その他)
            Me.column介護老人福祉施設本人負担額 = New Global.System.Data.DataColumn("介護老人福祉施設本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設本人負担額)
            Me.column介護老人保険施設介護保険 = New Global.System.Data.DataColumn("介護老人保険施設介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設介護保険)
            Me.column介護老人保険施設結核 = New Global.System.Data.DataColumn("介護老人保険施設結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設結核)
            Me.column介護老人保険施設精神 = New Global.System.Data.DataColumn("介護老人保険施設精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設精神)
            Me.column介護老人保険施設その他 = New Global.System.Data.DataColumn("介護老人保険施設その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設その他)
            Me.column介護老人保険施設本人負担額 = New Global.System.Data.DataColumn("介護老人保険施設本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設本人負担額)
            Me.column介護療養型医療施設介護保険 = New Global.System.Data.DataColumn("介護療養型医療施設介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設介護保険)
            Me.column介護療養型医療施設結核 = New Global.System.Data.DataColumn("介護療養型医療施設結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設結核)
            Me.column介護療養型医療施設精神 = New Global.System.Data.DataColumn("介護療養型医療施設精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設精神)
            Me.column介護療養型医療施設その他 = New Global.System.Data.DataColumn("介護療養型医療施設その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設その他)
            Me.column介護療養型医療施設本人負担額 = New Global.System.Data.DataColumn("介護療養型医療施設本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設本人負担額)
            Me.column居宅介護支援介護保険 = New Global.System.Data.DataColumn("居宅介護支援介護保険", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援介護保険)
            Me.column居宅介護支援結核 = New Global.System.Data.DataColumn("居宅介護支援結核", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援結核)
            Me.column居宅介護支援精神 = New Global.System.Data.DataColumn("居宅介護支援精神", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援精神)
            Me.column居宅介護支援その他 = New Global.System.Data.DataColumn("居宅介護支援その他", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援その他)
            Me.column居宅介護支援本人負担額 = New Global.System.Data.DataColumn("居宅介護支援本人負担額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援本人負担額)
            Me.column訪問介護 = New Global.System.Data.DataColumn("訪問介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護)
            Me.column訪問入浴介護 = New Global.System.Data.DataColumn("訪問入浴介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護)
            Me.column福祉用具貸与 = New Global.System.Data.DataColumn("福祉用具貸与", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与)
            Me.column訪問看護 = New Global.System.Data.DataColumn("訪問看護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護)
            Me.column訪問リハ = New Global.System.Data.DataColumn("訪問リハ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハ)
            Me.column通所介護 = New Global.System.Data.DataColumn("通所介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護)
            Me.column通所リハ = New Global.System.Data.DataColumn("通所リハ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハ)
            Me.column居宅療養管理指導 = New Global.System.Data.DataColumn("居宅療養管理指導", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導)
            Me.column短期入所生活介護 = New Global.System.Data.DataColumn("短期入所生活介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護)
            Me.column短期入所療養介護 = New Global.System.Data.DataColumn("短期入所療養介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養介護)
            Me.column痴呆対応型共同生活介護 = New Global.System.Data.DataColumn("痴呆対応型共同生活介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column痴呆対応型共同生活介護)
            Me.column特定施設入所者生活介護 = New Global.System.Data.DataColumn("特定施設入所者生活介護", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護)
            Me.column介護老人福祉施設 = New Global.System.Data.DataColumn("介護老人福祉施設", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設)
            Me.column介護老人保健施設 = New Global.System.Data.DataColumn("介護老人保健施設", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保健施設)
            Me.column介護療養型医療施設 = New Global.System.Data.DataColumn("介護療養型医療施設", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養型医療施設)
            Me.column居宅介護支援 = New Global.System.Data.DataColumn("居宅介護支援", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援)
            Me.column有効期間開始 = New Global.System.Data.DataColumn("有効期間開始", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有効期間開始)
            Me.column有効期間終了 = New Global.System.Data.DataColumn("有効期間終了", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有効期間終了)
            Me.column公費摘要区分 = New Global.System.Data.DataColumn("公費摘要区分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費摘要区分)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column公費給付率2.MaxLength = 50
            Me.column公費給付率3.MaxLength = 50
            Me.column生活保護.MaxLength = 50
            Me.column訪問介護介護保険.MaxLength = 50
            Me.column訪問介護結核.MaxLength = 50
            Me.column訪問介護精神.MaxLength = 50
            Me.column訪問介護その他.MaxLength = 50
            Me.column訪問入浴介護介護保険.MaxLength = 50
            Me.column訪問入浴介護結核.MaxLength = 50
            Me.column訪問入浴介護精神.MaxLength = 50
            Me.column訪問入浴介護その他.MaxLength = 50
            Me.column福祉用具貸与介護保険.MaxLength = 50
            Me.column福祉用具貸与結核.MaxLength = 50
            Me.column福祉用具貸与精神.MaxLength = 50
            Me.column福祉用具貸与その他.MaxLength = 50
            Me.column訪問看護介護保険.MaxLength = 50
            Me.column訪問看護結核.MaxLength = 50
            Me.column訪問看護精神.MaxLength = 50
            Me.column訪問看護その他.MaxLength = 50
            Me.column訪問リハ介護保険.MaxLength = 50
            Me.column訪問リハ結核.MaxLength = 50
            Me.column訪問リハ精神.MaxLength = 50
            Me.column訪問リハその他.MaxLength = 50
            Me.column通所介護介護保険.MaxLength = 50
            Me.column通所介護結核.MaxLength = 50
            Me.column通所介護精神.MaxLength = 50
            Me.column通所介護その他.MaxLength = 50
            Me.column通所リハ介護保険.MaxLength = 50
            Me.column通所リハ結核.MaxLength = 50
            Me.column通所リハ精神.MaxLength = 50
            Me.column通所リハその他.MaxLength = 50
            Me.column居宅療養管理指導介護保険.MaxLength = 50
            Me.column居宅療養管理指導結核.MaxLength = 50
            Me.column居宅療養管理指導精神.MaxLength = 50
            Me.column居宅療養管理指導その他.MaxLength = 50
            Me.column短期入所生活介護介護保険.MaxLength = 50
            Me.column短期入所生活介護結核.MaxLength = 50
            Me.column短期入所生活介護精神.MaxLength = 50
            Me.column短期入所生活介護その他.MaxLength = 50
            Me.column短期入所療養介護介護保険.MaxLength = 50
            Me.column短期入所療養介護結核.MaxLength = 50
            Me.column短期入所療養介護精神.MaxLength = 50
            Me.column短期入所療養介護その他.MaxLength = 50
            Me.column痴呆対応型共同生活介護介護保険.MaxLength = 50
            Me.column痴呆対応型共同生活介護結核.MaxLength = 50
            Me.column痴呆対応型共同生活介護精神.MaxLength = 50
            Me.column痴呆対応型共同生活介護その他.MaxLength = 50
            Me.column特定施設入所者生活介護介護保険.MaxLength = 50
            Me.column特定施設入所者生活介護結核.MaxLength = 50
            Me.column特定施設入所者生活介護精神.MaxLength = 50
            Me.column特定施設入所者生活介護その他.MaxLength = 50
            Me.column介護老人福祉施設介護保険.MaxLength = 50
            Me.column介護老人福祉施設結核.MaxLength = 50
            Me.column介護老人福祉施設精神.MaxLength = 50
            Me.column介護老人福祉施設その他.MaxLength = 50
            Me.column介護老人保険施設介護保険.MaxLength = 50
            Me.column介護老人保険施設結核.MaxLength = 50
            Me.column介護老人保険施設精神.MaxLength = 50
            Me.column介護老人保険施設その他.MaxLength = 50
            Me.column介護療養型医療施設介護保険.MaxLength = 50
            Me.column介護療養型医療施設結核.MaxLength = 50
            Me.column介護療養型医療施設精神.MaxLength = 50
            Me.column介護療養型医療施設その他.MaxLength = 50
            Me.column居宅介護支援介護保険.MaxLength = 50
            Me.column居宅介護支援結核.MaxLength = 50
            Me.column居宅介護支援精神.MaxLength = 50
            Me.column居宅介護支援その他.MaxLength = 50
            Me.column実施年月.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New公費給付Row() As 公費給付Row
            Return CType(Me.NewRow,公費給付Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 公費給付Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(公費給付Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.公費給付RowChangedEvent) Is Nothing) Then
                RaiseEvent 公費給付RowChanged(Me, New 公費給付RowChangeEvent(CType(e.Row,公費給付Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.公費給付RowChangingEvent) Is Nothing) Then
                RaiseEvent 公費給付RowChanging(Me, New 公費給付RowChangeEvent(CType(e.Row,公費給付Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.公費給付RowDeletedEvent) Is Nothing) Then
                RaiseEvent 公費給付RowDeleted(Me, New 公費給付RowChangeEvent(CType(e.Row,公費給付Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.公費給付RowDeletingEvent) Is Nothing) Then
                RaiseEvent 公費給付RowDeleting(Me, New 公費給付RowChangeEvent(CType(e.Row,公費給付Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove公費給付Row(ByVal row As 公費給付Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
