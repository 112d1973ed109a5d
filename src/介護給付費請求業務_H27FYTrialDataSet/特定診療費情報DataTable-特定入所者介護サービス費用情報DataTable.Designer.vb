Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 特定診療費情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 特定診療費情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月日 = MyBase.Columns("サービス提供年月日")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column特定診療費情報レコード順次番号 = MyBase.Columns("特定診療費情報レコード順次番号")
            Me.column傷病名 = MyBase.Columns("傷病名")
            Me.column保険指導管理料等 = MyBase.Columns("保険指導管理料等")
            Me.column保険単純エックス線 = MyBase.Columns("保険単純エックス線")
            Me.column保険リハビリテーション = MyBase.Columns("保険リハビリテーション")
            Me.column保険精神科専門療法 = MyBase.Columns("保険精神科専門療法")
            Me.column保険予備1 = MyBase.Columns("保険予備1")
            Me.column保険予備2 = MyBase.Columns("保険予備2")
            Me.column保険合計単位数 = MyBase.Columns("保険合計単位数")
            Me.column公費1指導管理料等 = MyBase.Columns("公費1指導管理料等")
            Me.column公費1単純エックス線 = MyBase.Columns("公費1単純エックス線")
            Me.column公費1リハビリテーション = MyBase.Columns("公費1リハビリテーション")
            Me.column公費1精神科専門療法 = MyBase.Columns("公費1精神科専門療法")
            Me.column公費1予備1 = MyBase.Columns("公費1予備1")
            Me.column公費1予備2 = MyBase.Columns("公費1予備2")
            Me.column公費1合計単位数 = MyBase.Columns("公費1合計単位数")
            Me.column公費2指導管理料等 = MyBase.Columns("公費2指導管理料等")
            Me.column公費2単純エックス線 = MyBase.Columns("公費2単純エックス線")
            Me.column公費2リハビリテーション = MyBase.Columns("公費2リハビリテーション")
            Me.column公費2精神科専門療法 = MyBase.Columns("公費2精神科専門療法")
            Me.column公費2予備1 = MyBase.Columns("公費2予備1")
            Me.column公費2予備2 = MyBase.Columns("公費2予備2")
            Me.column公費2合計単位数 = MyBase.Columns("公費2合計単位数")
            Me.column公費3指導管理料等 = MyBase.Columns("公費3指導管理料等")
            Me.column公費3単純エックス線 = MyBase.Columns("公費3単純エックス線")
            Me.column公費3リハビリテーション = MyBase.Columns("公費3リハビリテーション")
            Me.column公費3精神科専門療法 = MyBase.Columns("公費3精神科専門療法")
            Me.column公費3予備1 = MyBase.Columns("公費3予備1")
            Me.column公費3予備2 = MyBase.Columns("公費3予備2")
            Me.column公費3合計単位数 = MyBase.Columns("公費3合計単位数")
            Me.column摘要1 = MyBase.Columns("摘要1")
            Me.column摘要2 = MyBase.Columns("摘要2")
            Me.column摘要3 = MyBase.Columns("摘要3")
            Me.column摘要4 = MyBase.Columns("摘要4")
            Me.column摘要5 = MyBase.Columns("摘要5")
            Me.column摘要6 = MyBase.Columns("摘要6")
            Me.column摘要7 = MyBase.Columns("摘要7")
            Me.column摘要8 = MyBase.Columns("摘要8")
            Me.column摘要9 = MyBase.Columns("摘要9")
            Me.column摘要10 = MyBase.Columns("摘要10")
            Me.column摘要11 = MyBase.Columns("摘要11")
            Me.column摘要12 = MyBase.Columns("摘要12")
            Me.column摘要13 = MyBase.Columns("摘要13")
            Me.column摘要14 = MyBase.Columns("摘要14")
            Me.column摘要15 = MyBase.Columns("摘要15")
            Me.column摘要16 = MyBase.Columns("摘要16")
            Me.column摘要17 = MyBase.Columns("摘要17")
            Me.column摘要18 = MyBase.Columns("摘要18")
            Me.column摘要19 = MyBase.Columns("摘要19")
            Me.column摘要20 = MyBase.Columns("摘要20")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月日 = New Global.System.Data.DataColumn("サービス提供年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月日)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column特定診療費情報レコード順次番号 = New Global.System.Data.DataColumn("特定診療費情報レコード順次番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定診療費情報レコード順次番号)
            Me.column傷病名 = New Global.System.Data.DataColumn("傷病名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column傷病名)
            Me.column保険指導管理料等 = New Global.System.Data.DataColumn("保険指導管理料等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険指導管理料等)
            Me.column保険単純エックス線 = New Global.System.Data.DataColumn("保険単純エックス線", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険単純エックス線)
            Me.column保険リハビリテーション = New Global.System.Data.DataColumn("保険リハビリテーション", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険リハビリテーション)
            Me.column保険精神科専門療法 = New Global.System.Data.DataColumn("保険精神科専門療法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険精神科専門療法)
            Me.column保険予備1 = New Global.System.Data.DataColumn("保険予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険予備1)
            Me.column保険予備2 = New Global.System.Data.DataColumn("保険予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険予備2)
            Me.column保険合計単位数 = New Global.System.Data.DataColumn("保険合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険合計単位数)
            Me.column公費1指導管理料等 = New Global.System.Data.DataColumn("公費1指導管理料等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1指導管理料等)
            Me.column公費1単純エックス線 = New Global.System.Data.DataColumn("公費1単純エックス線", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1単純エックス線)
            Me.column公費1リハビリテーション = New Global.System.Data.DataColumn("公費1リハビリテーション", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1リハビリテーション)
            Me.column公費1精神科専門療法 = New Global.System.Data.DataColumn("公費1精神科専門療法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1精神科専門療法)
            Me.column公費1予備1 = New Global.System.Data.DataColumn("公費1予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1予備1)
            Me.column公費1予備2 = New Global.System.Data.DataColumn("公費1予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1予備2)
            Me.column公費1合計単位数 = New Global.System.Data.DataColumn("公費1合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1合計単位数)
            Me.column公費2指導管理料等 = New Global.System.Data.DataColumn("公費2指導管理料等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2指導管理料等)
            Me.column公費2単純エックス線 = New Global.System.Data.DataColumn("公費2単純エックス線", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2単純エックス線)
            Me.column公費2リハビリテーション = New Global.System.Data.DataColumn("公費2リハビリテーション", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2リハビリテーション)
            Me.column公費2精神科専門療法 = New Global.System.Data.DataColumn("公費2精神科専門療法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2精神科専門療法)
            Me.column公費2予備1 = New Global.System.Data.DataColumn("公費2予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2予備1)
            Me.column公費2予備2 = New Global.System.Data.DataColumn("公費2予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2予備2)
            Me.column公費2合計単位数 = New Global.System.Data.DataColumn("公費2合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2合計単位数)
            Me.column公費3指導管理料等 = New Global.System.Data.DataColumn("公費3指導管理料等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3指導管理料等)
            Me.column公費3単純エックス線 = New Global.System.Data.DataColumn("公費3単純エックス線", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3単純エックス線)
            Me.column公費3リハビリテーション = New Global.System.Data.DataColumn("公費3リハビリテーション", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3リハビリテーション)
            Me.column公費3精神科専門療法 = New Global.System.Data.DataColumn("公費3精神科専門療法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3精神科専門療法)
            Me.column公費3予備1 = New Global.System.Data.DataColumn("公費3予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3予備1)
            Me.column公費3予備2 = New Global.System.Data.DataColumn("公費3予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3予備2)
            Me.column公費3合計単位数 = New Global.System.Data.DataColumn("公費3合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3合計単位数)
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
            Me.column摘要6 = New Global.System.Data.DataColumn("摘要6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要6)
            Me.column摘要7 = New Global.System.Data.DataColumn("摘要7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要7)
            Me.column摘要8 = New Global.System.Data.DataColumn("摘要8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要8)
            Me.column摘要9 = New Global.System.Data.DataColumn("摘要9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要9)
            Me.column摘要10 = New Global.System.Data.DataColumn("摘要10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要10)
            Me.column摘要11 = New Global.System.Data.DataColumn("摘要11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要11)
            Me.column摘要12 = New Global.System.Data.DataColumn("摘要12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要12)
            Me.column摘要13 = New Global.System.Data.DataColumn("摘要13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要13)
            Me.column摘要14 = New Global.System.Data.DataColumn("摘要14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要14)
            Me.column摘要15 = New Global.System.Data.DataColumn("摘要15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要15)
            Me.column摘要16 = New Global.System.Data.DataColumn("摘要16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要16)
            Me.column摘要17 = New Global.System.Data.DataColumn("摘要17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要17)
            Me.column摘要18 = New Global.System.Data.DataColumn("摘要18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要18)
            Me.column摘要19 = New Global.System.Data.DataColumn("摘要19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要19)
            Me.column摘要20 = New Global.System.Data.DataColumn("摘要20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要20)
            Me.column交換情報識別番号.MaxLength = 255
            Me.columnレコード種別コード.MaxLength = 255
            Me.columnサービス提供年月日.MaxLength = 255
            Me.column事業所番号.MaxLength = 255
            Me.column証記載保険者番号.MaxLength = 255
            Me.column被保険者番号.MaxLength = 255
            Me.column特定診療費情報レコード順次番号.MaxLength = 255
            Me.column傷病名.MaxLength = 255
            Me.column保険指導管理料等.MaxLength = 255
            Me.column保険単純エックス線.MaxLength = 255
            Me.column保険リハビリテーション.MaxLength = 255
            Me.column保険精神科専門療法.MaxLength = 255
            Me.column保険予備1.MaxLength = 255
            Me.column保険予備2.MaxLength = 255
            Me.column保険合計単位数.MaxLength = 255
            Me.column公費1指導管理料等.MaxLength = 255
            Me.column公費1単純エックス線.MaxLength = 255
            Me.column公費1リハビリテーション.MaxLength = 255
            Me.column公費1精神科専門療法.MaxLength = 255
            Me.column公費1予備1.MaxLength = 255
            Me.column公費1予備2.MaxLength = 255
            Me.column公費1合計単位数.MaxLength = 255
            Me.column公費2指導管理料等.MaxLength = 255
            Me.column公費2単純エックス線.MaxLength = 255
            Me.column公費2リハビリテーション.MaxLength = 255
            Me.column公費2精神科専門療法.MaxLength = 255
            Me.column公費2予備1.MaxLength = 255
            Me.column公費2予備2.MaxLength = 255
            Me.column公費2合計単位数.MaxLength = 255
            Me.column公費3指導管理料等.MaxLength = 255
            Me.column公費3単純エックス線.MaxLength = 255
            Me.column公費3リハビリテーション.MaxLength = 255
            Me.column公費3精神科専門療法.MaxLength = 255
            Me.column公費3予備1.MaxLength = 255
            Me.column公費3予備2.MaxLength = 255
            Me.column公費3合計単位数.MaxLength = 255
            Me.column摘要1.MaxLength = 255
            Me.column摘要2.MaxLength = 255
            Me.column摘要3.MaxLength = 255
            Me.column摘要4.MaxLength = 255
            Me.column摘要5.MaxLength = 255
            Me.column摘要6.MaxLength = 255
            Me.column摘要7.MaxLength = 255
            Me.column摘要8.MaxLength = 255
            Me.column摘要9.MaxLength = 255
            Me.column摘要10.MaxLength = 255
            Me.column摘要11.MaxLength = 255
            Me.column摘要12.MaxLength = 255
            Me.column摘要13.MaxLength = 255
            Me.column摘要14.MaxLength = 255
            Me.column摘要15.MaxLength = 255
            Me.column摘要16.MaxLength = 255
            Me.column摘要17.MaxLength = 255
            Me.column摘要18.MaxLength = 255
            Me.column摘要19.MaxLength = 255
            Me.column摘要20.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New特定診療費情報Row() As 特定診療費情報Row
            Return CType(Me.NewRow,特定診療費情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 特定診療費情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(特定診療費情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 特定診療費情報RowChanged(Me, New 特定診療費情報RowChangeEvent(CType(e.Row,特定診療費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 特定診療費情報RowChanging(Me, New 特定診療費情報RowChangeEvent(CType(e.Row,特定診療費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 特定診療費情報RowDeleted(Me, New 特定診療費情報RowChangeEvent(CType(e.Row,特定診療費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 特定診療費情報RowDeleting(Me, New 特定診療費情報RowChangeEvent(CType(e.Row,特定診療費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove特定診療費情報Row(ByVal row As 特定診療費情報Row)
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
            attribute2.FixedValue = "特定診療費情報DataTable"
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
    Partial Public Class 特定入所者介護サービス費用情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 特定入所者介護サービス費用情報Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費用情報レコード順次番号 As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        Private columnサービス項目コード As Global.System.Data.DataColumn
        
        Private column費用単価 As Global.System.Data.DataColumn
        
        Private column負担限度額 As Global.System.Data.DataColumn
        
        Private column日数 As Global.System.Data.DataColumn
        
        Private column公費1日数 As Global.System.Data.DataColumn
        
        Private column公費2日数 As Global.System.Data.DataColumn
        
        Private column公費3日数 As Global.System.Data.DataColumn
        
        Private column費用額 As Global.System.Data.DataColumn
        
        Private column保険分請求額 As Global.System.Data.DataColumn
        
        Private column公費1負担額明細 As Global.System.Data.DataColumn
        
        Private column公費2負担額明細 As Global.System.Data.DataColumn
        
        Private column公費3負担額明細 As Global.System.Data.DataColumn
        
        Private column利用者負担額 As Global.System.Data.DataColumn
        
        Private column費用額合計 As Global.System.Data.DataColumn
        
        Private column保険分請求額合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        Private column公費1負担額合計 As Global.System.Data.DataColumn
        
        Private column公費1請求額 As Global.System.Data.DataColumn
        
        Private column公費1本人負担額 As Global.System.Data.DataColumn
        
        Private column公費2負担額合計 As Global.System.Data.DataColumn
        
        Private column公費2請求額 As Global.System.Data.DataColumn
        
        Private column公費2本人負担額 As Global.System.Data.DataColumn
        
        Private column公費3負担額合計 As Global.System.Data.DataColumn
        
        Private column公費3請求額 As Global.System.Data.DataColumn
        
        Private column公費3本人負担額 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "特定入所者介護サービス費用情報"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 特定入所者介護サービス費用情報RowChanging As 特定入所者介護サービス費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 特定入所者介護サービス費用情報RowChanged As 特定入所者介護サービス費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 特定入所者介護サービス費用情報RowDeleting As 特定入所者介護サービス費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 特定入所者介護サービス費用情報RowDeleted As 特定入所者介護サービス費用情報RowChangeEventHandler
        
    End Class
    
End Class
