Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業請求書情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護予防日常生活支援総合事業請求書情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護予防日常生活支援総合事業請求書情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 保険_公費等区分コード As String,  _
                    ByVal 法別番号 As String,  _
                    ByVal 請求情報区分コード As String,  _
                    ByVal サービス費用件数 As String,  _
                    ByVal サービス費用単位数 As String,  _
                    ByVal サービス費用費用合計 As String,  _
                    ByVal サービス費用事業費請求額 As String,  _
                    ByVal サービス費用公費請求額 As String,  _
                    ByVal サービス費用利用者負担 As String) As 介護予防日常生活支援総合事業請求書情報Row
            Dim row介護予防日常生活支援総合事業請求書情報Row As 介護予防日常生活支援総合事業請求書情報Row = CType(Me.NewRow,介護予防日常生活支援総合事業請求書情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, サービス提供年月, 事業所番号, 保険_公費等区分コード, 法別番号, 請求情報区分コード, サービス費用件数, サービス費用単位数, サービス費用費用合計, サービス費用事業費請求額, サービス費用公費請求額, サービス費用利用者負担}
            row介護予防日常生活支援総合事業請求書情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row介護予防日常生活支援総合事業請求書情報Row)
            Return row介護予防日常生活支援総合事業請求書情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護予防日常生活支援総合事業請求書情報DataTable = CType(MyBase.Clone,介護予防日常生活支援総合事業請求書情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護予防日常生活支援総合事業請求書情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column保険_公費等区分コード = MyBase.Columns("保険_公費等区分コード")
            Me.column法別番号 = MyBase.Columns("法別番号")
            Me.column請求情報区分コード = MyBase.Columns("請求情報区分コード")
            Me.columnサービス費用件数 = MyBase.Columns("サービス費用件数")
            Me.columnサービス費用単位数 = MyBase.Columns("サービス費用単位数")
            Me.columnサービス費用費用合計 = MyBase.Columns("サービス費用費用合計")
            Me.columnサービス費用事業費請求額 = MyBase.Columns("サービス費用事業費請求額")
            Me.columnサービス費用公費請求額 = MyBase.Columns("サービス費用公費請求額")
            Me.columnサービス費用利用者負担 = MyBase.Columns("サービス費用利用者負担")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column保険_公費等区分コード = New Global.System.Data.DataColumn("保険_公費等区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険_公費等区分コード)
            Me.column法別番号 = New Global.System.Data.DataColumn("法別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column法別番号)
            Me.column請求情報区分コード = New Global.System.Data.DataColumn("請求情報区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求情報区分コード)
            Me.columnサービス費用件数 = New Global.System.Data.DataColumn("サービス費用件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用件数)
            Me.columnサービス費用単位数 = New Global.System.Data.DataColumn("サービス費用単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用単位数)
            Me.columnサービス費用費用合計 = New Global.System.Data.DataColumn("サービス費用費用合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用費用合計)
            Me.columnサービス費用事業費請求額 = New Global.System.Data.DataColumn("サービス費用事業費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用事業費請求額)
            Me.columnサービス費用公費請求額 = New Global.System.Data.DataColumn("サービス費用公費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用公費請求額)
            Me.columnサービス費用利用者負担 = New Global.System.Data.DataColumn("サービス費用利用者負担", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス費用利用者負担)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column保険_公費等区分コード.MaxLength = 1
            Me.column法別番号.MaxLength = 2
            Me.column請求情報区分コード.MaxLength = 2
            Me.columnサービス費用件数.MaxLength = 6
            Me.columnサービス費用単位数.MaxLength = 11
            Me.columnサービス費用費用合計.MaxLength = 12
            Me.columnサービス費用事業費請求額.MaxLength = 12
            Me.columnサービス費用公費請求額.MaxLength = 12
            Me.columnサービス費用利用者負担.MaxLength = 12
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護予防日常生活支援総合事業請求書情報Row() As 介護予防日常生活支援総合事業請求書情報Row
            Return CType(Me.NewRow,介護予防日常生活支援総合事業請求書情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護予防日常生活支援総合事業請求書情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護予防日常生活支援総合事業請求書情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 介護予防日常生活支援総合事業請求書情報RowChanged(Me, New 介護予防日常生活支援総合事業請求書情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業請求書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 介護予防日常生活支援総合事業請求書情報RowChanging(Me, New 介護予防日常生活支援総合事業請求書情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業請求書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護予防日常生活支援総合事業請求書情報RowDeleted(Me, New 介護予防日常生活支援総合事業請求書情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業請求書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護予防日常生活支援総合事業請求書情報RowDeleting(Me, New 介護予防日常生活支援総合事業請求書情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業請求書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護予防日常生活支援総合事業請求書情報Row(ByVal row As 介護予防日常生活支援総合事業請求書情報Row)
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
            attribute2.FixedValue = "介護予防日常生活支援総合事業請求書情報DataTable"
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
    Partial Public Class 基本情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 基本情報Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別コード As Global.System.Data.DataColumn
        
        Private column要介護状態区分コード As Global.System.Data.DataColumn
        
        Private column認定有効期間開始年月日 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了年月日 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画作成区分コード As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業所事業所番号 As Global.System.Data.DataColumn
        
        Private column開始年月日 As Global.System.Data.DataColumn
        
        Private column中止年月日 As Global.System.Data.DataColumn
        
        Private column中止理由 As Global.System.Data.DataColumn
        
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column入所実日数 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column退所後の状態コード As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        Private column合計情報保険サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報保険請求額 As Global.System.Data.DataColumn
        
        Private column合計情報保険利用者負担額 As Global.System.Data.DataColumn
        
        Private column合計情報保険緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報保険特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報保険特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費1請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1利用者負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費2請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2利用者負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費3請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3利用者負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "基本情報"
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
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property レコード種別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnレコード種別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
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
        Public ReadOnly Property 公費1受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1受給者番号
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
        Public ReadOnly Property 公費2受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2受給者番号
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
        Public ReadOnly Property 公費3受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column性別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画作成区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画作成区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援事業所事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援事業所事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 開始年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column開始年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中止年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中止年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中止理由Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中止理由
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所実日数
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 基本情報RowChanging As 基本情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 基本情報RowChanged As 基本情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 基本情報RowDeleting As 基本情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 基本情報RowDeleted As 基本情報RowChangeEventHandler
        
    End Class
    
End Class
