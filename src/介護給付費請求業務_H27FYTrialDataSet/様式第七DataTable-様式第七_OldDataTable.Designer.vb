Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column整理番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column公費1負担者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column公費2負担者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column公費3負担者番号)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column保険者番号)
            Me.column居宅介護支援事業者事業所番号 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column居宅介護支援事業者事業所番号)
            Me.column居宅介護支援事業者事業所名称 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column居宅介護支援事業者事業所名称)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column郵便番号)
            Me.column所在地 = New Global.System.Data.DataColumn("所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column所在地)
            Me.column連絡先 = New Global.System.Data.DataColumn("連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column連絡先)
            Me.column単位数単価 = New Global.System.Data.DataColumn("単位数単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column単位数単価)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column被保険者番号)
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column公費受給者番号)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column生年月日)
            Me.column要介護状態区分 = New Global.System.Data.DataColumn("要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column要介護状態区分)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnフリガナ)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column氏名)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column性別)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column認定有効期間終了)
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column担当介護支援専門員番号)
            Me.column居宅サービス計画届出年月日 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column居宅サービス計画届出年月日)
            Me.columnサービス内容 = New Global.System.Data.DataColumn("サービス内容", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnサービス内容)
            Me.columnサービスコード = New Global.System.Data.DataColumn("サービスコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnサービスコード)
            Me.column単位数 = New Global.System.Data.DataColumn("単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column単位数)
            Me.column回数 = New Global.System.Data.DataColumn("回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column回数)
            Me.columnサービス単位数 = New Global.System.Data.DataColumn("サービス単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnサービス単位数)
            Me.column摘要 = New Global.System.Data.DataColumn("摘要", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column摘要)
            Me.columnサービス単位数合計 = New Global.System.Data.DataColumn("サービス単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnサービス単位数合計)
            Me.column請求額合計 = New Global.System.Data.DataColumn("請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column請求額合計)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.column給付)
            Me.column実施年月.MaxLength = 50
            Me.column居宅介護支援事業者事業所番号.MaxLength = 50
            Me.column居宅介護支援事業者事業所名称.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column所在地.MaxLength = 50
            Me.column連絡先.MaxLength = 50
            Me.column被保険者番号.MaxLength = 50
            Me.column公費受給者番号.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column要介護状態区分.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column認定有効期間開始.MaxLength = 50
            Me.column認定有効期間終了.MaxLength = 50
            Me.column担当介護支援専門員番号.MaxLength = 50
            Me.column居宅サービス計画届出年月日.MaxLength = 50
            Me.columnサービス内容.MaxLength = 255
            Me.columnサービスコード.MaxLength = 50
            Me.column摘要.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第七Row() As 様式第七Row
            Return CType(Me.NewRow,様式第七Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第七Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第七Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第七RowChanged(Me, New 様式第七RowChangeEvent(CType(e.Row,様式第七Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 様式第七RowChanging(Me, New 様式第七RowChangeEvent(CType(e.Row,様式第七Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 様式第七RowDeleted(Me, New 様式第七RowChangeEvent(CType(e.Row,様式第七Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 様式第七RowDeleting(Me, New 様式第七RowChangeEvent(CType(e.Row,様式第七Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第七Row(ByVal row As 様式第七Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As 介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "様式第七DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class 様式第七_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七_OldRow)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column郵便番号 As Global.System.Data.DataColumn
        
        Private column所在地 As Global.System.Data.DataColumn
        
        Private column連絡先 As Global.System.Data.DataColumn
        
        Private column単位数単価 As Global.System.Data.DataColumn
        
        Private column公費受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号1 As Global.System.Data.DataColumn
        
        Private column被保険者番号2 As Global.System.Data.DataColumn
        
        Private column被保険者番号3 As Global.System.Data.DataColumn
        
        Private column被保険者番号4 As Global.System.Data.DataColumn
        
        Private column被保険者番号5 As Global.System.Data.DataColumn
        
        Private column公費受給者番号11 As Global.System.Data.DataColumn
        
        Private column公費受給者番号12 As Global.System.Data.DataColumn
        
        Private column公費受給者番号13 As Global.System.Data.DataColumn
        
        Private column公費受給者番号14 As Global.System.Data.DataColumn
        
        Private column公費受給者番号15 As Global.System.Data.DataColumn
        
        Private column公費受給者番号21 As Global.System.Data.DataColumn
        
        Private column公費受給者番号22 As Global.System.Data.DataColumn
        
        Private column公費受給者番号23 As Global.System.Data.DataColumn
        
        Private column公費受給者番号24 As Global.System.Data.DataColumn
        
        Private column公費受給者番号25 As Global.System.Data.DataColumn
        
        Private column公費受給者番号31 As Global.System.Data.DataColumn
        
        Private column公費受給者番号32 As Global.System.Data.DataColumn
        
        Private column公費受給者番号33 As Global.System.Data.DataColumn
        
        Private column公費受給者番号34 As Global.System.Data.DataColumn
        
        Private column公費受給者番号35 As Global.System.Data.DataColumn
        
        Private column生年月日1 As Global.System.Data.DataColumn
        
        Private column生年月日2 As Global.System.Data.DataColumn
        
        Private column生年月日3 As Global.System.Data.DataColumn
        
        Private column生年月日4 As Global.System.Data.DataColumn
        
        Private column生年月日5 As Global.System.Data.DataColumn
        
        Private column要介護状態区分1 As Global.System.Data.DataColumn
        
        Private column要介護状態区分2 As Global.System.Data.DataColumn
        
        Private column要介護状態区分3 As Global.System.Data.DataColumn
        
        Private column要介護状態区分4 As Global.System.Data.DataColumn
        
        Private column要介護状態区分5 As Global.System.Data.DataColumn
        
        Private columnフリガナ1 As Global.System.Data.DataColumn
        
        Private column氏名1 As Global.System.Data.DataColumn
        
        Private columnフリガナ2 As Global.System.Data.DataColumn
        
        Private column氏名2 As Global.System.Data.DataColumn
        
        Private columnフリガナ3 As Global.System.Data.DataColumn
        
        Private column氏名3 As Global.System.Data.DataColumn
        
        Private columnフリガナ4 As Global.System.Data.DataColumn
        
        Private column氏名4 As Global.System.Data.DataColumn
        
        Private columnフリガナ5 As Global.System.Data.DataColumn
        
        Private column氏名5 As Global.System.Data.DataColumn
        
        Private column性別1 As Global.System.Data.DataColumn
        
        Private column性別2 As Global.System.Data.DataColumn
        
        Private column性別3 As Global.System.Data.DataColumn
        
        Private column性別4 As Global.System.Data.DataColumn
        
        Private column性別5 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始1 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了1 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始2 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了2 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始3 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了3 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始4 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了4 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始5 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了5 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号1 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号2 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号3 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号4 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号5 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日1 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日2 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日3 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日4 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日5 As Global.System.Data.DataColumn
        
        Private columnサービスコード1 As Global.System.Data.DataColumn
        
        Private columnサービスコード2 As Global.System.Data.DataColumn
        
        Private columnサービスコード3 As Global.System.Data.DataColumn
        
        Private columnサービスコード4 As Global.System.Data.DataColumn
        
        Private columnサービスコード5 As Global.System.Data.DataColumn
        
        Private column単位数1 As Global.System.Data.DataColumn
        
        Private column単位数2 As Global.System.Data.DataColumn
        
        Private column単位数3 As Global.System.Data.DataColumn
        
        Private column単位数4 As Global.System.Data.DataColumn
        
        Private column単位数5 As Global.System.Data.DataColumn
        
        Private column請求金額1 As Global.System.Data.DataColumn
        
        Private column請求金額2 As Global.System.Data.DataColumn
        
        Private column請求金額3 As Global.System.Data.DataColumn
        
        Private column請求金額4 As Global.System.Data.DataColumn
        
        Private column請求金額5 As Global.System.Data.DataColumn
        
        Private column摘要1 As Global.System.Data.DataColumn
        
        Private column摘要2 As Global.System.Data.DataColumn
        
        Private column摘要3 As Global.System.Data.DataColumn
        
        Private column摘要4 As Global.System.Data.DataColumn
        
        Private column摘要5 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七_OldRowChanging As 様式第七_OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七_OldRowChanged As 様式第七_OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七_OldRowDeleting As 様式第七_OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七_OldRowDeleted As 様式第七_OldRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "様式第七_Old"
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
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援事業者事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援事業者事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援事業者事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援事業者事業所名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号13
            End Get
        End Property
        
    End Class
    
End Class
