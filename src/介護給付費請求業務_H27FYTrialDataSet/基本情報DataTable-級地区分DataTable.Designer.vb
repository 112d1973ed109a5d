Partial Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 基本情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 基本情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費1受給者番号 = New Global.System.Data.DataColumn("公費1受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1受給者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費2受給者番号 = New Global.System.Data.DataColumn("公費2受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2受給者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column公費3受給者番号 = New Global.System.Data.DataColumn("公費3受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3受給者番号)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別コード = New Global.System.Data.DataColumn("性別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別コード)
            Me.column要介護状態区分コード = New Global.System.Data.DataColumn("要介護状態区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分コード)
            Me.column認定有効期間開始年月日 = New Global.System.Data.DataColumn("認定有効期間開始年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始年月日)
            Me.column認定有効期間終了年月日 = New Global.System.Data.DataColumn("認定有効期間終了年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了年月日)
            Me.column居宅サービス計画作成区分コード = New Global.System.Data.DataColumn("居宅サービス計画作成区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成区分コード)
            Me.column居宅介護支援事業所事業所番号 = New Global.System.Data.DataColumn("居宅介護支援事業所事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業所事業所番号)
            Me.column開始年月日 = New Global.System.Data.DataColumn("開始年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column開始年月日)
            Me.column中止年月日 = New Global.System.Data.DataColumn("中止年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中止年月日)
            Me.column中止理由 = New Global.System.Data.DataColumn("中止理由", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中止理由)
            Me.column入所年月日 = New Global.System.Data.DataColumn("入所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所年月日)
            Me.column退所年月日 = New Global.System.Data.DataColumn("退所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所年月日)
            Me.column入所実日数 = New Global.System.Data.DataColumn("入所実日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所実日数)
            Me.column外泊日数 = New Global.System.Data.DataColumn("外泊日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外泊日数)
            Me.column退所後の状態コード = New Global.System.Data.DataColumn("退所後の状態コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所後の状態コード)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費1給付率 = New Global.System.Data.DataColumn("公費1給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1給付率)
            Me.column公費2給付率 = New Global.System.Data.DataColumn("公費2給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2給付率)
            Me.column公費3給付率 = New Global.System.Data.DataColumn("公費3給付率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3給付率)
            Me.column合計情報保険サービス単位数 = New Global.System.Data.DataColumn("合計情報保険サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険サービス単位数)
            Me.column合計情報保険請求額 = New Global.System.Data.DataColumn("合計情報保険請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険請求額)
            Me.column合計情報保険利用者負担額 = New Global.System.Data.DataColumn("合計情報保険利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険利用者負担額)
            Me.column合計情報保険緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報保険緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険緊急時施設療養費請求額)
            Me.column合計情報保険特定診療費請求額 = New Global.System.Data.DataColumn("合計情報保険特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険特定診療費請求額)
            Me.column合計情報保険特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報保険特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報保険特定入所者介護サービス費等請求額)
            Me.column合計情報公費1サービス単位数 = New Global.System.Data.DataColumn("合計情報公費1サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1サービス単位数)
            Me.column合計情報公費1請求額 = New Global.System.Data.DataColumn("合計情報公費1請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1請求額)
            Me.column合計情報公費1利用者負担額 = New Global.System.Data.DataColumn("合計情報公費1利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1利用者負担額)
            Me.column合計情報公費1緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費1緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1緊急時施設療養費請求額)
            Me.column合計情報公費1特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費1特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1特定診療費請求額)
            Me.column合計情報公費1特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費1特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費1特定入所者介護サービス費等請求額)
            Me.column合計情報公費2サービス単位数 = New Global.System.Data.DataColumn("合計情報公費2サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2サービス単位数)
            Me.column合計情報公費2請求額 = New Global.System.Data.DataColumn("合計情報公費2請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2請求額)
            Me.column合計情報公費2利用者負担額 = New Global.System.Data.DataColumn("合計情報公費2利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2利用者負担額)
            Me.column合計情報公費2緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費2緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2緊急時施設療養費請求額)
            Me.column合計情報公費2特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費2特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2特定診療費請求額)
            Me.column合計情報公費2特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費2特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費2特定入所者介護サービス費等請求額)
            Me.column合計情報公費3サービス単位数 = New Global.System.Data.DataColumn("合計情報公費3サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3サービス単位数)
            Me.column合計情報公費3請求額 = New Global.System.Data.DataColumn("合計情報公費3請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3請求額)
            Me.column合計情報公費3利用者負担額 = New Global.System.Data.DataColumn("合計情報公費3利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3利用者負担額)
            Me.column合計情報公費3緊急時施設療養費請求額 = New Global.System.Data.DataColumn("合計情報公費3緊急時施設療養費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3緊急時施設療養費請求額)
            Me.column合計情報公費3特定診療費請求額 = New Global.System.Data.DataColumn("合計情報公費3特定診療費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3特定診療費請求額)
            Me.column合計情報公費3特定入所者介護サービス費等請求額 = New Global.System.Data.DataColumn("合計情報公費3特定入所者介護サービス費等請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合計情報公費3特定入所者介護サービス費等請求額)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column公費1負担者番号.MaxLength = 8
            Me.column公費1受給者番号.MaxLength = 7
            Me.column公費2負担者番号.MaxLength = 8
            Me.column公費2受給者番号.MaxLength = 7
            Me.column公費3負担者番号.MaxLength = 8
            Me.column公費3受給者番号.MaxLength = 7
            Me.column生年月日.MaxLength = 8
            Me.column性別コード.MaxLength = 1
            Me.column要介護状態区分コード.MaxLength = 2
            Me.column認定有効期間開始年月日.MaxLength = 8
            Me.column認定有効期間終了年月日.MaxLength = 255
            Me.column居宅サービス計画作成区分コード.MaxLength = 1
            Me.column居宅介護支援事業所事業所番号.MaxLength = 10
            Me.column開始年月日.MaxLength = 8
            Me.column中止年月日.MaxLength = 8
            Me.column中止理由.MaxLength = 1
            Me.column入所年月日.MaxLength = 8
            Me.column退所年月日.MaxLength = 8
            Me.column入所実日数.MaxLength = 2
            Me.column外泊日数.MaxLength = 2
            Me.column退所後の状態コード.MaxLength = 1
            Me.column保険給付率.MaxLength = 3
            Me.column公費1給付率.MaxLength = 3
            Me.column公費2給付率.MaxLength = 3
            Me.column公費3給付率.MaxLength = 3
            Me.column合計情報保険サービス単位数.MaxLength = 8
            Me.column合計情報保険請求額.MaxLength = 9
            Me.column合計情報保険利用者負担額.MaxLength = 8
            Me.column合計情報保険緊急時施設療養費請求額.MaxLength = 9
            Me.column合計情報保険特定診療費請求額.MaxLength = 9
            Me.column合計情報保険特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費1サービス単位数.MaxLength = 8
            Me.column合計情報公費1請求額.MaxLength = 9
            Me.column合計情報公費1利用者負担額.MaxLength = 8
            Me.column合計情報公費1緊急時施設療養費請求額.MaxLength = 9
            Me.column合計情報公費1特定診療費請求額.MaxLength = 9
            Me.column合計情報公費1特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費2サービス単位数.MaxLength = 8
            Me.column合計情報公費2請求額.MaxLength = 9
            Me.column合計情報公費2利用者負担額.MaxLength = 8
            Me.column合計情報公費2緊急時施設療養費請求額.MaxLength = 9
            Me.column合計情報公費2特定診療費請求額.MaxLength = 9
            Me.column合計情報公費2特定入所者介護サービス費等請求額.MaxLength = 8
            Me.column合計情報公費3サービス単位数.MaxLength = 8
            Me.column合計情報公費3請求額.MaxLength = 9
            Me.column合計情報公費3利用者負担額.MaxLength = 8
            Me.column合計情報公費3緊急時施設療養費請求額.MaxLength = 9
            Me.column合計情報公費3特定診療費請求額.MaxLength = 9
            Me.column合計情報公費3特定入所者介護サービス費等請求額.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New基本情報Row() As 基本情報Row
            Return CType(Me.NewRow,基本情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 基本情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(基本情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 基本情報RowChanged(Me, New 基本情報RowChangeEvent(CType(e.Row,基本情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 基本情報RowChanging(Me, New 基本情報RowChangeEvent(CType(e.Row,基本情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 基本情報RowDeleted(Me, New 基本情報RowChangeEvent(CType(e.Row,基本情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 基本情報RowDeleting(Me, New 基本情報RowChangeEvent(CType(e.Row,基本情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove基本情報Row(ByVal row As 基本情報Row)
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
            attribute2.FixedValue = "基本情報DataTable"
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
    Partial Public Class 級地区分DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分Row)
        
        Private columnサービス種類 As Global.System.Data.DataColumn
        
        Private column特別区 As Global.System.Data.DataColumn
        
        Private column特甲地 As Global.System.Data.DataColumn
        
        Private column甲地 As Global.System.Data.DataColumn
        
        Private column乙地 As Global.System.Data.DataColumn
        
        Private columnその他 As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "級地区分"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別区Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別区
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特甲地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特甲地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 甲地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column甲地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 乙地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column乙地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnその他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 級地区分Row
            Get
                Return CType(Me.Rows(index),級地区分Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分RowChanging As 級地区分RowChangeEventHandler
        
    End Class
    
End Class
