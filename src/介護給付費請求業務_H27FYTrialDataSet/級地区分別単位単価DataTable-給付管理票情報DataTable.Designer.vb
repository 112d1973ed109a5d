Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分別単位単価DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分別単位単価Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column級地区分 = MyBase.Columns("級地区分")
            Me.column訪問介護 = MyBase.Columns("訪問介護")
            Me.column訪問入浴介護 = MyBase.Columns("訪問入浴介護")
            Me.column訪問看護 = MyBase.Columns("訪問看護")
            Me.column訪問リハビリテーション = MyBase.Columns("訪問リハビリテーション")
            Me.column通所介護 = MyBase.Columns("通所介護")
            Me.column通所リハビリテーション = MyBase.Columns("通所リハビリテーション")
            Me.column福祉用具貸与 = MyBase.Columns("福祉用具貸与")
            Me.column短期入所生活介護 = MyBase.Columns("短期入所生活介護")
            Me._column短期入所療養介護_保健施設_ = MyBase.Columns("短期入所療養介護(保健施設）")
            Me._column短期入所療養介護_病院_ = MyBase.Columns("短期入所療養介護(病院）")
            Me.column介護予防短期入所生活介護 = MyBase.Columns("介護予防短期入所生活介護")
            Me._column介護予防短期入所療養介護_保健施設_ = MyBase.Columns("介護予防短期入所療養介護(保健施設）")
            Me._column介護予防短期入所療養介護_病院_ = MyBase.Columns("介護予防短期入所療養介護(病院）")
            Me.column居宅療養管理指導 = MyBase.Columns("居宅療養管理指導")
            Me._column認知症対応型共同生活介護_短期利用以外_ = MyBase.Columns("認知症対応型共同生活介護(短期利用以外)")
            Me.column特定施設入所者生活介護 = MyBase.Columns("特定施設入所者生活介護")
            Me.column介護予防居宅療養管理指導 = MyBase.Columns("介護予防居宅療養管理指導")
            Me.column介護予防特定施設入所者生活介護 = MyBase.Columns("介護予防特定施設入所者生活介護")
            Me.column地域密着型特定施設入所者生活介護 = MyBase.Columns("地域密着型特定施設入所者生活介護")
            Me._column介護予防認知症対応型共同生活介護_短期利用以外_ = MyBase.Columns("介護予防認知症対応型共同生活介護(短期利用以外)")
            Me._column認知症対応型共同生活介護_短期利用_ = MyBase.Columns("認知症対応型共同生活介護(短期利用)")
            Me._column介護予防認知症対応型共同生活介護_短期利用_ = MyBase.Columns("介護予防認知症対応型共同生活介護(短期利用)")
            Me.column居宅介護支援 = MyBase.Columns("居宅介護支援")
            Me.column介護予防支援 = MyBase.Columns("介護予防支援")
            Me.column介護老人福祉施設サービス = MyBase.Columns("介護老人福祉施設サービス")
            Me.column介護老人保険施設サービス = MyBase.Columns("介護老人保険施設サービス")
            Me.column介護老人療養施設サービス = MyBase.Columns("介護老人療養施設サービス")
            Me.column地域密着型介護老人福祉施設入所者生活介護 = MyBase.Columns("地域密着型介護老人福祉施設入所者生活介護")
            Me.column介護予防訪問介護 = MyBase.Columns("介護予防訪問介護")
            Me.column介護予防訪問入浴介護 = MyBase.Columns("介護予防訪問入浴介護")
            Me.column介護予防訪問看護 = MyBase.Columns("介護予防訪問看護")
            Me.column介護予防訪問リハビリテーション = MyBase.Columns("介護予防訪問リハビリテーション")
            Me.column介護予防通所介護 = MyBase.Columns("介護予防通所介護")
            Me.column介護予防通所リハビリテーション = MyBase.Columns("介護予防通所リハビリテーション")
            Me.column介護予防福祉用具貸与 = MyBase.Columns("介護予防福祉用具貸与")
            Me.column夜間対応型訪問介護 = MyBase.Columns("夜間対応型訪問介護")
            Me.column認知症対応型通所介護 = MyBase.Columns("認知症対応型通所介護")
            Me.column小規模多機能型居宅介護 = MyBase.Columns("小規模多機能型居宅介護")
            Me.column介護予防認知症対応型通所介護 = MyBase.Columns("介護予防認知症対応型通所介護")
            Me.column介護予防小規模多機能型居宅介護 = MyBase.Columns("介護予防小規模多機能型居宅介護")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column級地区分 = New Global.System.Data.DataColumn("級地区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column級地区分)
            Me.column訪問介護 = New Global.System.Data.DataColumn("訪問介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護)
            Me.column訪問入浴介護 = New Global.System.Data.DataColumn("訪問入浴介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護)
            Me.column訪問看護 = New Global.System.Data.DataColumn("訪問看護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護)
            Me.column訪問リハビリテーション = New Global.System.Data.DataColumn("訪問リハビリテーション", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハビリテーション)
            Me.column通所介護 = New Global.System.Data.DataColumn("通所介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護)
            Me.column通所リハビリテーション = New Global.System.Data.DataColumn("通所リハビリテーション", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハビリテーション)
            Me.column福祉用具貸与 = New Global.System.Data.DataColumn("福祉用具貸与", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与)
            Me.column短期入所生活介護 = New Global.System.Data.DataColumn("短期入所生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護)
            Me._column短期入所療養介護_保健施設_ = New Global.System.Data.DataColumn("短期入所療養介護(保健施設）", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column短期入所療養介護_保健施設_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column短期入所療養介護_保健施設_")
            Me._column短期入所療養介護_保健施設_.ExtendedProperties.Add("Generator_UserColumnName", "短期入所療養介護(保健施設）")
            MyBase.Columns.Add(Me._column短期入所療養介護_保健施設_)
            Me._column短期入所療養介護_病院_ = New Global.System.Data.DataColumn("短期入所療養介護(病院）", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column短期入所療養介護_病院_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column短期入所療養介護_病院_")
            Me._column短期入所療養介護_病院_.ExtendedProperties.Add("Generator_UserColumnName", "短期入所療養介護(病院）")
            MyBase.Columns.Add(Me._column短期入所療養介護_病院_)
            Me.column介護予防短期入所生活介護 = New Global.System.Data.DataColumn("介護予防短期入所生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防短期入所生活介護)
            Me._column介護予防短期入所療養介護_保健施設_ = New Global.System.Data.DataColumn("介護予防短期入所療養介護(保健施設）", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column介護予防短期入所療養介護_保健施設_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column介護予防短期入所療養介護_保健施設_")
            Me._column介護予防短期入所療養介護_保健施設_.ExtendedProperties.Add("Generator_UserColumnName", "介護予防短期入所療養介護(保健施設）")
            MyBase.Columns.Add(Me._column介護予防短期入所療養介護_保健施設_)
            Me._column介護予防短期入所療養介護_病院_ = New Global.System.Data.DataColumn("介護予防短期入所療養介護(病院）", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column介護予防短期入所療養介護_病院_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column介護予防短期入所療養介護_病院_")
            Me._column介護予防短期入所療養介護_病院_.ExtendedProperties.Add("Generator_UserColumnName", "介護予防短期入所療養介護(病院）")
            MyBase.Columns.Add(Me._column介護予防短期入所療養介護_病院_)
            Me.column居宅療養管理指導 = New Global.System.Data.DataColumn("居宅療養管理指導", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導)
            Me._column認知症対応型共同生活介護_短期利用以外_ = New Global.System.Data.DataColumn("認知症対応型共同生活介護(短期利用以外)", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column認知症対応型共同生活介護_短期利用以外_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column認知症対応型共同生活介護_短期利用以外_")
            Me._column認知症対応型共同生活介護_短期利用以外_.ExtendedProperties.Add("Generator_UserColumnName", "認知症対応型共同生活介護(短期利用以外)")
            MyBase.Columns.Add(Me._column認知症対応型共同生活介護_短期利用以外_)
            Me.column特定施設入所者生活介護 = New Global.System.Data.DataColumn("特定施設入所者生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護)
            Me.column介護予防居宅療養管理指導 = New Global.System.Data.DataColumn("介護予防居宅療養管理指導", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防居宅療養管理指導)
            Me.column介護予防特定施設入所者生活介護 = New Global.System.Data.DataColumn("介護予防特定施設入所者生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防特定施設入所者生活介護)
            Me.column地域密着型特定施設入所者生活介護 = New Global.System.Data.DataColumn("地域密着型特定施設入所者生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地域密着型特定施設入所者生活介護)
            Me._column介護予防認知症対応型共同生活介護_短期利用以外_ = New Global.System.Data.DataColumn("介護予防認知症対応型共同生活介護(短期利用以外)", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column介護予防認知症対応型共同生活介護_短期利用以外_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column介護予防認知症対応型共同生活介護_短期利用以外_")
            Me._column介護予防認知症対応型共同生活介護_短期利用以外_.ExtendedProperties.Add("Generator_UserColumnName", "介護予防認知症対応型共同生活介護(短期利用以外)")
            MyBase.Columns.Add(Me._column介護予防認知症対応型共同生活介護_短期利用以外_)
            Me._column認知症対応型共同生活介護_短期利用_ = New Global.System.Data.DataColumn("認知症対応型共同生活介護(短期利用)", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column認知症対応型共同生活介護_短期利用_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column認知症対応型共同生活介護_短期利用_")
            Me._column認知症対応型共同生活介護_短期利用_.ExtendedProperties.Add("Generator_UserColumnName", "認知症対応型共同生活介護(短期利用)")
            MyBase.Columns.Add(Me._column認知症対応型共同生活介護_短期利用_)
            Me._column介護予防認知症対応型共同生活介護_短期利用_ = New Global.System.Data.DataColumn("介護予防認知症対応型共同生活介護(短期利用)", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._column介護予防認知症対応型共同生活介護_短期利用_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column介護予防認知症対応型共同生活介護_短期利用_")
            Me._column介護予防認知症対応型共同生活介護_短期利用_.ExtendedProperties.Add("Generator_UserColumnName", "介護予防認知症対応型共同生活介護(短期利用)")
            MyBase.Columns.Add(Me._column介護予防認知症対応型共同生活介護_短期利用_)
            Me.column居宅介護支援 = New Global.System.Data.DataColumn("居宅介護支援", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援)
            Me.column介護予防支援 = New Global.System.Data.DataColumn("介護予防支援", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防支援)
            Me.column介護老人福祉施設サービス = New Global.System.Data.DataColumn("介護老人福祉施設サービス", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人福祉施設サービス)
            Me.column介護老人保険施設サービス = New Global.System.Data.DataColumn("介護老人保険施設サービス", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人保険施設サービス)
            Me.column介護老人療養施設サービス = New Global.System.Data.DataColumn("介護老人療養施設サービス", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護老人療養施設サービス)
            Me.column地域密着型介護老人福祉施設入所者生活介護 = New Global.System.Data.DataColumn("地域密着型介護老人福祉施設入所者生活介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地域密着型介護老人福祉施設入所者生活介護)
            Me.column介護予防訪問介護 = New Global.System.Data.DataColumn("介護予防訪問介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問介護)
            Me.column介護予防訪問入浴介護 = New Global.System.Data.DataColumn("介護予防訪問入浴介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問入浴介護)
            Me.column介護予防訪問看護 = New Global.System.Data.DataColumn("介護予防訪問看護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問看護)
            Me.column介護予防訪問リハビリテーション = New Global.System.Data.DataColumn("介護予防訪問リハビリテーション", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問リハビリテーション)
            Me.column介護予防通所介護 = New Global.System.Data.DataColumn("介護予防通所介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防通所介護)
            Me.column介護予防通所リハビリテーション = New Global.System.Data.DataColumn("介護予防通所リハビリテーション", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防通所リハビリテーション)
            Me.column介護予防福祉用具貸与 = New Global.System.Data.DataColumn("介護予防福祉用具貸与", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防福祉用具貸与)
            Me.column夜間対応型訪問介護 = New Global.System.Data.DataColumn("夜間対応型訪問介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column夜間対応型訪問介護)
            Me.column認知症対応型通所介護 = New Global.System.Data.DataColumn("認知症対応型通所介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症対応型通所介護)
            Me.column小規模多機能型居宅介護 = New Global.System.Data.DataColumn("小規模多機能型居宅介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column小規模多機能型居宅介護)
            Me.column介護予防認知症対応型通所介護 = New Global.System.Data.DataColumn("介護予防認知症対応型通所介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防認知症対応型通所介護)
            Me.column介護予防小規模多機能型居宅介護 = New Global.System.Data.DataColumn("介護予防小規模多機能型居宅介護", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防小規模多機能型居宅介護)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnID.MaxLength = 255
            Me.column級地区分.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New級地区分別単位単価Row() As 級地区分別単位単価Row
            Return CType(Me.NewRow,級地区分別単位単価Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 級地区分別単位単価Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(級地区分別単位単価Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 級地区分別単位単価RowChanged(Me, New 級地区分別単位単価RowChangeEvent(CType(e.Row,級地区分別単位単価Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 級地区分別単位単価RowChanging(Me, New 級地区分別単位単価RowChangeEvent(CType(e.Row,級地区分別単位単価Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 級地区分別単位単価RowDeleted(Me, New 級地区分別単位単価RowChangeEvent(CType(e.Row,級地区分別単位単価Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 級地区分別単位単価RowDeleting(Me, New 級地区分別単位単価RowChangeEvent(CType(e.Row,級地区分別単位単価Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove級地区分別単位単価Row(ByVal row As 級地区分別単位単価Row)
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
            attribute2.FixedValue = "級地区分別単位単価DataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 給付管理票情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 給付管理票情報Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private column対象年月 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column給付管理票情報作成区分コード As Global.System.Data.DataColumn
        
        Private column給付管理表作成年月日 As Global.System.Data.DataColumn
        
        Private column給付管理票種別区分コード As Global.System.Data.DataColumn
        
        Private column給付管理票明細行番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者生年月日 As Global.System.Data.DataColumn
        
        Private column性別コード As Global.System.Data.DataColumn
        
        Private column要介護状態区分コード As Global.System.Data.DataColumn
        
        Private column限度額適用期間_開始 As Global.System.Data.DataColumn
        
        Private column限度額適用期間_終了 As Global.System.Data.DataColumn
        
        Private column居宅_介護予防_総合事業支給限度額 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画作成区分コード As Global.System.Data.DataColumn
        
        Private columnサービス事業所番号 As Global.System.Data.DataColumn
        
        Private _column指定_基準該当_地域密着型サービス_総合事業識別コード As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        Private _column給付計画単位数_日数 As Global.System.Data.DataColumn
        
        Private column限度額管理期間における前月までの給付計画日数 As Global.System.Data.DataColumn
        
        Private column指定サービス分小計 As Global.System.Data.DataColumn
        
        Private column基準該当サービス分小計 As Global.System.Data.DataColumn
        
        Private _column給付計画合計単位数_日数 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号 As Global.System.Data.DataColumn
        
        Private column委託先の居宅介護支援事業所番号 As Global.System.Data.DataColumn
        
        Private column委託先の担当介護支援専門員番号 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "給付管理票情報"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 給付管理票情報RowChanging As 給付管理票情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 給付管理票情報RowChanged As 給付管理票情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 給付管理票情報RowDeleting As 給付管理票情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 給付管理票情報RowDeleted As 給付管理票情報RowChangeEventHandler
        
    End Class
    
End Class
