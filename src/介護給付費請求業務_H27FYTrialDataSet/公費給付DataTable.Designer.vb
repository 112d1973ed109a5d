Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 公費給付DataTable
        Inherits Global.System.Data.TypedTableBase(Of 公費給付Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 公費給付Row
            Get
                Return CType(Me.Rows(index),公費給付Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 公費給付RowChanging As 公費給付RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 公費給付RowChanged As 公費給付RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 公費給付RowDeleting As 公費給付RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 公費給付RowDeleted As 公費給付RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add公費給付Row(ByVal row As 公費給付Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add公費給付Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 認定証公費負担者番号 As Integer,  _
                    ByVal 介護券公費負担者番号 As Integer,  _
                    ByVal 公費受給者番号 As Integer,  _
                    ByVal 公費給付率1 As Single,  _
                    ByVal 公費給付率2 As String,  _
                    ByVal 公費給付率3 As String,  _
                    ByVal 生活保護 As String,  _
                    ByVal 訪問介護介護保険 As String,  _
                    ByVal 訪問介護結核 As String,  _
                    ByVal 訪問介護精神 As String,  _
                    ByVal 訪問介護その他 As String,  _
                    ByVal 訪問介護本人負担額 As Integer,  _
                    ByVal 訪問入浴介護介護保険 As String,  _
                    ByVal 訪問入浴介護結核 As String,  _
                    ByVal 訪問入浴介護精神 As String,  _
                    ByVal 訪問入浴介護その他 As String,  _
                    ByVal 訪問入浴介護本人負担額 As Integer,  _
                    ByVal 福祉用具貸与介護保険 As String,  _
                    ByVal 福祉用具貸与結核 As String,  _
                    ByVal 福祉用具貸与精神 As String,  _
                    ByVal 福祉用具貸与その他 As String,  _
                    ByVal 福祉用具貸与本人負担額 As Integer,  _
                    ByVal 訪問看護介護保険 As String,  _
                    ByVal 訪問看護結核 As String,  _
                    ByVal 訪問看護精神 As String,  _
                    ByVal 訪問看護その他 As String,  _
                    ByVal 訪問看護本人負担額 As Integer,  _
                    ByVal 訪問リハ介護保険 As String,  _
                    ByVal 訪問リハ結核 As String,  _
                    ByVal 訪問リハ精神 As String,  _
                    ByVal 訪問リハその他 As String,  _
                    ByVal 訪問リハ本人負担額 As Integer,  _
                    ByVal 通所介護介護保険 As String,  _
                    ByVal 通所介護結核 As String,  _
                    ByVal 通所介護精神 As String,  _
                    ByVal 通所介護その他 As String,  _
                    ByVal 通所介護本人負担額 As Integer,  _
                    ByVal 通所リハ介護保険 As String,  _
                    ByVal 通所リハ結核 As String,  _
                    ByVal 通所リハ精神 As String,  _
                    ByVal 通所リハその他 As String,  _
                    ByVal 通所リハ本人負担額 As Integer,  _
                    ByVal 居宅療養管理指導介護保険 As String,  _
                    ByVal 居宅療養管理指導結核 As String,  _
                    ByVal 居宅療養管理指導精神 As String,  _
                    ByVal 居宅療養管理指導その他 As String,  _
                    ByVal 居宅療養管理指導本人負担額 As Integer,  _
                    ByVal 短期入所生活介護介護保険 As String,  _
                    ByVal 短期入所生活介護結核 As String,  _
                    ByVal 短期入所生活介護精神 As String,  _
                    ByVal 短期入所生活介護その他 As String,  _
                    ByVal 短期入所生活介護本人負担額 As Integer,  _
                    ByVal 短期入所療養介護介護保険 As String,  _
                    ByVal 短期入所療養介護結核 As String,  _
                    ByVal 短期入所療養介護精神 As String,  _
                    ByVal 短期入所療養介護その他 As String,  _
                    ByVal 短期入所療養介護本人負担額 As Integer,  _
                    ByVal 痴呆対応型共同生活介護介護保険 As String,  _
                    ByVal 痴呆対応型共同生活介護結核 As String,  _
                    ByVal 痴呆対応型共同生活介護精神 As String,  _
                    ByVal 痴呆対応型共同生活介護その他 As String,  _
                    ByVal 痴呆対応型共同生活介護本人負担額 As Integer,  _
                    ByVal 特定施設入所者生活介護介護保険 As String,  _
                    ByVal 特定施設入所者生活介護結核 As String,  _
                    ByVal 特定施設入所者生活介護精神 As String,  _
                    ByVal 特定施設入所者生活介護その他 As String,  _
                    ByVal 特定施設入所者生活介護本人負担額 As Integer,  _
                    ByVal 介護老人福祉施設介護保険 As String,  _
                    ByVal 介護老人福祉施設結核 As String,  _
                    ByVal 介護老人福祉施設精神 As String,  _
                    ByVal 介護老人福祉施設その他 As String,  _
                    ByVal 介護老人福祉施設本人負担額 As Integer,  _
                    ByVal 介護老人保険施設介護保険 As String,  _
                    ByVal 介護老人保険施設結核 As String,  _
                    ByVal 介護老人保険施設精神 As String,  _
                    ByVal 介護老人保険施設その他 As String,  _
                    ByVal 介護老人保険施設本人負担額 As Integer,  _
                    ByVal 介護療養型医療施設介護保険 As String,  _
                    ByVal 介護療養型医療施設結核 As String,  _
                    ByVal 介護療養型医療施設精神 As String,  _
                    ByVal 介護療養型医療施設その他 As String,  _
                    ByVal 介護療養型医療施設本人負担額 As Integer,  _
                    ByVal 居宅介護支援介護保険 As String,  _
                    ByVal 居宅介護支援結核 As String,  _
                    ByVal 居宅介護支援精神 As String,  _
                    ByVal 居宅介護支援その他 As String,  _
                    ByVal 居宅介護支援本人負担額 As Integer,  _
                    ByVal 訪問介護 As Boolean,  _
                    ByVal 訪問入浴介護 As Boolean,  _
                    ByVal 福祉用具貸与 As Boolean,  _
                    ByVal 訪問看護 As Boolean,  _
                    ByVal 訪問リハ As Boolean,  _
                    ByVal 通所介護 As Boolean,  _
                    ByVal 通所リハ As Boolean,  _
                    ByVal 居宅療養管理指導 As Boolean,  _
                    ByVal 短期入所生活介護 As Boolean,  _
                    ByVal 短期入所療養介護 As Boolean,  _
                    ByVal 痴呆対応型共同生活介護 As Boolean,  _
                    ByVal 特定施設入所者生活介護 As Boolean,  _
                    ByVal 介護老人福祉施設 As Boolean,  _
                    ByVal 介護老人保健施設 As Boolean,  _
                    ByVal 介護療養型医療施設 As Boolean,  _
                    ByVal 居宅介護支援 As Boolean,  _
                    ByVal 有効期間開始 As Integer,  _
                    ByVal 有効期間終了 As Integer,  _
                    ByVal 公費摘要区分 As Integer,  _
                    ByVal 実施年月 As String) As 公費給付Row
            Dim rowB As 公費給付Row = CType(Me.NewRow,公費給付Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 認定証公費負担者番号, 介護券公費負担者番号, 公費受給者番号, 公費給付率1, 公費給付率2, 公費給付率3, 生活保護, 訪問介護介護保険, 訪問介護結核, 訪問介護精神, 訪問介護その他, 訪問介護本人負担額, 訪問入浴介護介護保険, 訪問入浴介護結核, 訪問入浴介護精神, 訪問入浴介護その他, 訪問入浴介護本人負担額, 福祉用具貸与介護保険, 福祉用具貸与結核, 福祉用具貸与精神, 福祉用具貸与その他, 福祉用具貸与本人負担額, 訪問看護介護保険, 訪問看護結核, 訪問看護精神, 訪問看護その他, 訪問看護本人負担額, 訪問リハ介護保険, 訪問リハ結核, 訪問リハ精神, 訪問リハその他, 訪問リハ本人負担額, 通所介護介護保険, 通所介護結核, 通所介護精神, 通所介護その他, 通所介護本人負担額, 通所リハ介護保険, 通所リハ結核, 通所リハ精神, 通所リハその他, 通所リハ本人負担額, 居宅療養管理指導介護保険, 居宅療養管理指導結核, 居宅療養管理指導精神, 居宅療養管理指導その他, 居宅療養管理指導本人負担額, 短期入所生活介護介護保険, 短期入所生活介護結核, 短期入所生活介護精神, 短期入所生活介護その他, 短期入所生活介護本人負担額, 短期入所療養介護介護保険, 短期入所療養介護結核, 短期入所療養介護精神, 短期入所療養介護その他, 短期入所療養介護本人負担額, 痴呆対応型共同生活介護介護保険, 痴呆対応型共同生活介護結核, 痴呆対応型共同生活介護精神, 痴呆対応型共同生活介護その他, 痴呆対応型共同生活介護本人負担額, 特定施設入所者生活介護介護保険, 特定施設入所者生活介護結核, 特定施設入所者生活介護精神, 特定施設入所者生活介護その他, 特定施設入所者生活介護本人負担額, 介護老人福祉施設介護保険, 介護老人福祉施設結核, 介護老人福祉施設精神, 介護老人福祉施設その他, 介護老人福祉施設本人負担額, 介護老人保険施設介護保険, 介護老人保険施設結核, 介護老人保険施設精神, 介護老人保険施設その他, 介護老人保険施設本人負担額, 介護療養型医療施設介護保険, 介護療養型医療施設結核, 介護療養型医療施設精神, 介護療養型医療施設その他, 介護療養型医療施設本人負担額, 居宅介護支援介護保険, 居宅介護支援結核, 居宅介護支援精神, 居宅介護支援その他, 居宅介護支援本人負担額, 訪問介護, 訪問入浴介護, 福祉用具貸与, 訪問看護, 訪問リハ, 通所介護, 通所リハ, 居宅療養管理指導, 短期入所生活介護, 短期入所療養介護, 痴呆対応型共同生活介護, 特定施設入所者生活介護, 介護老人福祉施設, 介護老人保健施設, 介護療養型医療施設, 居宅介護支援, 有効期間開始, 有効期間終了, 公費摘要区分, 実施年月}
            rowB.ItemArray = columnValuesArray
            Me.Rows.Add(rowB)
            Return rowB
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 公費給付DataTable = CType(MyBase.Clone,公費給付DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 公費給付DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column認定証公費負担者番号 = MyBase.Columns("認定証公費負担者番号")
            Me.column介護券公費負担者番号 = MyBase.Columns("介護券公費負担者番号")
            Me.column公費受給者番号 = MyBase.Columns("公費受給者番号")
            Me.column公費給付率1 = MyBase.Columns("公費給付率1")
            Me.column公費給付率2 = MyBase.Columns("公費給付率2")
            Me.column公費給付率3 = MyBase.Columns("公費給付率3")
            Me.column生活保護 = MyBase.Columns("生活保護")
            Me.column訪問介護介護保険 = MyBase.Columns("訪問介護介護保険")
            Me.column訪問介護結核 = MyBase.Columns("訪問介護結核")
            Me.column訪問介護精神 = MyBase.Columns("訪問介護精神")
            Me.column訪問介護その他 = MyBase.Columns("訪問介護その他")
            Me.column訪問介護本人負担額 = MyBase.Columns("訪問介護本人負担額")
            Me.column訪問入浴介護介護保険 = MyBase.Columns("訪問入浴介護介護保険")
            Me.column訪問入浴介護結核 = MyBase.Columns("訪問入浴介護結核")
            Me.column訪問入浴介護精神 = MyBase.Columns("訪問入浴介護精神")
            Me.column訪問入浴介護その他 = MyBase.Columns("訪問入浴介護その他")
            Me.column訪問入浴介護本人負担額 = MyBase.Columns("訪問入浴介護本人負担額")
            Me.column福祉用具貸与介護保険 = MyBase.Columns("福祉用具貸与介護保険")
            Me.column福祉用具貸与結核 = MyBase.Columns("福祉用具貸与結核")
            Me.column福祉用具貸与精神 = MyBase.Columns("福祉用具貸与精神")
            Me.column福祉用具貸与その他 = MyBase.Columns("福祉用具貸与その他")
            Me.column福祉用具貸与本人負担額 = MyBase.Columns("福祉用具貸与本人負担額")
            Me.column訪問看護介護保険 = MyBase.Columns("訪問看護介護保険")
            Me.column訪問看護結核 = MyBase.Columns("訪問看護結核")
            Me.column訪問看護精神 = MyBase.Columns("訪問看護精神")
            Me.column訪問看護その他 = MyBase.Columns("訪問看護その他")
            Me.column訪問看護本人負担額 = MyBase.Columns("訪問看護本人負担額")
            Me.column訪問リハ介護保険 = MyBase.Columns("訪問リハ介護保険")
            Me.column訪問リハ結核 = MyBase.Columns("訪問リハ結核")
            Me.column訪問リハ精神 = MyBase.Columns("訪問リハ精神")
            Me.column訪問リハその他 = MyBase.Columns("訪問リハその他")
            Me.column訪問リハ本人負担額 = MyBase.Columns("訪問リハ本人負担額")
            Me.column通所介護介護保険 = MyBase.Columns("通所介護介護保険")
            Me.column通所介護結核 = MyBase.Columns("通所介護結核")
            Me.column通所介護精神 = MyBase.Columns("通所介護精神")
            Me.column通所介護その他 = MyBase.Columns("通所介護その他")
            Me.column通所介護本人負担額 = MyBase.Columns("通所介護本人負担額")
            Me.column通所リハ介護保険 = MyBase.Columns("通所リハ介護保険")
            Me.column通所リハ結核 = MyBase.Columns("通所リハ結核")
            Me.column通所リハ精神 = MyBase.Columns("通所リハ精神")
            Me.column通所リハその他 = MyBase.Columns("通所リハその他")
            Me.column通所リハ本人負担額 = MyBase.Columns("通所リハ本人負担額")
            Me.column居宅療養管理指導介護保険 = MyBase.Columns("居宅療養管理指導介護保険")
            Me.column居宅療養管理指導結核 = MyBase.Columns("居宅療養管理指導結核")
            Me.column居宅療養管理指導精神 = MyBase.Columns("居宅療養管理指導精神")
            Me.column居宅療養管理指導その他 = MyBase.Columns("居宅療養管理指導その他")
            Me.column居宅療養管理指導本人負担額 = MyBase.Columns("居宅療養管理指導本人負担額")
            Me.column短期入所生活介護介護保険 = MyBase.Columns("短期入所生活介護介護保険")
            Me.column短期入所生活介護結核 = MyBase.Columns("短期入所生活介護結核")
            Me.column短期入所生活介護精神 = MyBase.Columns("短期入所生活介護精神")
            Me.column短期入所生活介護その他 = MyBase.Columns("短期入所生活介護その他")
            Me.column短期入所生活介護本人負担額 = MyBase.Columns("短期入所生活介護本人負担額")
            Me.column短期入所療養介護介護保険 = MyBase.Columns("短期入所療養介護介護保険")
            Me.column短期入所療養介護結核 = MyBase.Columns("短期入所療養介護結核")
            Me.column短期入所療養介護精神 = MyBase.Columns("短期入所療養介護精神")
            Me.column短期入所療養介護その他 = MyBase.Columns("短期入所療養介護その他")
            Me.column短期入所療養介護本人負担額 = MyBase.Columns("短期入所療養介護本人負担額")
            Me.column痴呆対応型共同生活介護介護保険 = MyBase.Columns("痴呆対応型共同生活介護介護保険")
            Me.column痴呆対応型共同生活介護結核 = MyBase.Columns("痴呆対応型共同生活介護結核")
            Me.column痴呆対応型共同生活介護精神 = MyBase.Columns("痴呆対応型共同生活介護精神")
            Me.column痴呆対応型共同生活介護その他 = MyBase.Columns("痴呆対応型共同生活介護その他")
            Me.column痴呆対応型共同生活介護本人負担額 = MyBase.Columns("痴呆対応型共同生活介護本人負担額")
            Me.column特定施設入所者生活介護介護保険 = MyBase.Columns("特定施設入所者生活介護介護保険")
            Me.column特定施設入所者生活介護結核 = MyBase.Columns("特定施設入所者生活介護結核")
            Me.column特定施設入所者生活介護精神 = MyBase.Columns("特定施設入所者生活介護精神")
            Me.column特定施設入所者生活介護その他 = MyBase.Columns("特定施設入所者生活介護その他")
            Me.column特定施設入所者生活介護本人負担額 = MyBase.Columns("特定施設入所者生活介護本人負担額")
            Me.column介護老人福祉施設介護保険 = MyBase.Columns("介護老人福祉施設介護保険")
            Me.column介護老人福祉施設結核 = MyBase.Columns("介護老人福祉施設結核")
            Me.column介護老人福祉施設精神 = MyBase.Columns("介護老人福祉施設精神")
            Me.column介護老人福祉施設その他 = MyBase.Columns("介護老人福祉施設その他")
            Me.column介護老人福祉施設本人負担額 = MyBase.Columns("介護老人福祉施設本人負担額")
            Me.column介護老人保険施設介護保険 = MyBase.Columns("介護老人保険施設介護保険")
            Me.column介護老人保険施設結核 = MyBase.Columns("介護老人保険施設結核")
            Me.column介護老人保険施設精神 = MyBase.Columns("介護老人保険施設精神")
            Me.column介護老人保険施設その他 = MyBase.Columns("介護老人保険施設その他")
            Me.column介護老人保険施設本人負担額 = MyBase.Columns("介護老人保険施設本人負担額")
            Me.column介護療養型医療施設介護保険 = MyBase.Columns("介護療養型医療施設介護保険")
            Me.column介護療養型医療施設結核 = MyBase.Columns("介護療養型医療施設結核")
            Me.column介護療養型医療施設精神 = MyBase.Columns("介護療養型医療施設精神")
            Me.column介護療養型医療施設その他 = MyBase.Columns("介護療養型医療施設その他")
            Me.column介護療養型医療施設本人負担額 = MyBase.Columns("介護療養型医療施設本人負担額")
            Me.column居宅介護支援介護保険 = MyBase.Columns("居宅介護支援介護保険")
            Me.column居宅介護支援結核 = MyBase.Columns("居宅介護支援結核")
            Me.column居宅介護支援精神 = MyBase.Columns("居宅介護支援精神")
            Me.column居宅介護支援その他 = MyBase.Columns("居宅介護支援その他")
            Me.column居宅介護支援本人負担額 = MyBase.Columns("居宅介護支援本人負担額")
            Me.column訪問介護 = MyBase.Columns("訪問介護")
            Me.column訪問入浴介護 = MyBase.Columns("訪問入浴介護")
            Me.column福祉用具貸与 = MyBase.Columns("福祉用具貸与")
            Me.column訪問看護 = MyBase.Columns("訪問看護")
            Me.column訪問リハ = MyBase.Columns("訪問リハ")
            Me.column通所介護 = MyBase.Columns("通所介護")
            Me.column通所リハ = MyBase.Columns("通所リハ")
            Me.column居宅療養管理指導 = MyBase.Columns("居宅療養管理指導")
            Me.column短期入所生活介護 = MyBase.Columns("短期入所生活介護")
            Me.column短期入所療養介護 = MyBase.Columns("短期入所療養介護")
            Me.column痴呆対応型共同生活介護 = MyBase.Columns("痴呆対応型共同生活介護")
            Me.column特定施設入所者生活介護 = MyBase.Columns("特定施設入所者生活介護")
            Me.column介護老人福祉施設 = MyBase.Columns("介護老人福祉施設")
            Me.column介護老人保健施設 = MyBase.Columns("介護老人保健施設")
            Me.column介護療養型医療施設 = MyBase.Columns("介護療養型医療施設")
            Me.column居宅介護支援 = MyBase.Columns("居宅介護支援")
            Me.column有効期間開始 = MyBase.Columns("有効期間開始")
            Me.column有効期間終了 = MyBase.Columns("有効期間終了")
            Me.column公費摘要区分 = MyBase.Columns("公費摘要区分")
            Me.column実施年月 = MyBase.Columns("実施年月")
        End Sub
        
    End Class
    
End Class
