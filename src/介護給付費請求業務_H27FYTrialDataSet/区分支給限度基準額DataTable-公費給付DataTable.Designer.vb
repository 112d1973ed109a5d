Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 区分支給限度基準額DataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分支給限度基準額Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 区分支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外部サービス利用型の限度額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外部サービス利用型の限度額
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 区分支給限度基準額Row
            Get
                Return CType(Me.Rows(index),区分支給限度基準額Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add区分支給限度基準額Row(ByVal row As 区分支給限度基準額Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add区分支給限度基準額Row(ByVal 介護区分 As String, ByVal 区分支給限度基準額 As Integer, ByVal 外部サービス利用型の限度額 As Integer) As 区分支給限度基準額Row
            Dim row区分支給限度基準額Row As 区分支給限度基準額Row = CType(Me.NewRow,区分支給限度基準額Row)
            Dim columnValuesArray() As Object = New Object() {介護区分, 区分支給限度基準額, 外部サービス利用型の限度額}
            row区分支給限度基準額Row.ItemArray = columnValuesArray
            Me.Rows.Add(row区分支給限度基準額Row)
            Return row区分支給限度基準額Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 区分支給限度基準額DataTable = CType(MyBase.Clone,区分支給限度基準額DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 区分支給限度基準額DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column介護区分 = MyBase.Columns("介護区分")
            Me.column区分支給限度基準額 = MyBase.Columns("区分支給限度基準額")
            Me.column外部サービス利用型の限度額 = MyBase.Columns("外部サービス利用型の限度額")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column介護区分 = New Global.System.Data.DataColumn("介護区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護区分)
            Me.column区分支給限度基準額 = New Global.System.Data.DataColumn("区分支給限度基準額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分支給限度基準額)
            Me.column外部サービス利用型の限度額 = New Global.System.Data.DataColumn("外部サービス利用型の限度額", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外部サービス利用型の限度額)
            Me.column介護区分.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New区分支給限度基準額Row() As 区分支給限度基準額Row
            Return CType(Me.NewRow,区分支給限度基準額Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 区分支給限度基準額Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(区分支給限度基準額Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 区分支給限度基準額RowChanged(Me, New 区分支給限度基準額RowChangeEvent(CType(e.Row,区分支給限度基準額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 区分支給限度基準額RowChanging(Me, New 区分支給限度基準額RowChangeEvent(CType(e.Row,区分支給限度基準額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 区分支給限度基準額RowDeleted(Me, New 区分支給限度基準額RowChangeEvent(CType(e.Row,区分支給限度基準額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 区分支給限度基準額RowDeleting(Me, New 区分支給限度基準額RowChangeEvent(CType(e.Row,区分支給限度基準額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove区分支給限度基準額Row(ByVal row As 区分支給限度基準額Row)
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
            attribute2.FixedValue = "区分支給限度基準額DataTable"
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
    Partial Public Class 公費給付DataTable
        Inherits Global.System.Data.TypedTableBase(Of 公費給付Row)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column認定証公費負担者番号 As Global.System.Data.DataColumn
        
        Private column介護券公費負担者番号 As Global.System.Data.DataColumn
        
        Private column公費受給者番号 As Global.System.Data.DataColumn
        
        Private column公費給付率1 As Global.System.Data.DataColumn
        
        Private column公費給付率2 As Global.System.Data.DataColumn
        
        Private column公費給付率3 As Global.System.Data.DataColumn
        
        Private column生活保護 As Global.System.Data.DataColumn
        
        Private column訪問介護介護保険 As Global.System.Data.DataColumn
        
        Private column訪問介護結核 As Global.System.Data.DataColumn
        
        Private column訪問介護精神 As Global.System.Data.DataColumn
        
        Private column訪問介護その他 As Global.System.Data.DataColumn
        
        Private column訪問介護本人負担額 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護介護保険 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護結核 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護精神 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護その他 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護本人負担額 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与介護保険 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与結核 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与精神 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与その他 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与本人負担額 As Global.System.Data.DataColumn
        
        Private column訪問看護介護保険 As Global.System.Data.DataColumn
        
        Private column訪問看護結核 As Global.System.Data.DataColumn
        
        Private column訪問看護精神 As Global.System.Data.DataColumn
        
        Private column訪問看護その他 As Global.System.Data.DataColumn
        
        Private column訪問看護本人負担額 As Global.System.Data.DataColumn
        
        Private column訪問リハ介護保険 As Global.System.Data.DataColumn
        
        Private column訪問リハ結核 As Global.System.Data.DataColumn
        
        Private column訪問リハ精神 As Global.System.Data.DataColumn
        
        Private column訪問リハその他 As Global.System.Data.DataColumn
        
        Private column訪問リハ本人負担額 As Global.System.Data.DataColumn
        
        Private column通所介護介護保険 As Global.System.Data.DataColumn
        
        Private column通所介護結核 As Global.System.Data.DataColumn
        
        Private column通所介護精神 As Global.System.Data.DataColumn
        
        Private column通所介護その他 As Global.System.Data.DataColumn
        
        Private column通所介護本人負担額 As Global.System.Data.DataColumn
        
        Private column通所リハ介護保険 As Global.System.Data.DataColumn
        
        Private column通所リハ結核 As Global.System.Data.DataColumn
        
        Private column通所リハ精神 As Global.System.Data.DataColumn
        
        Private column通所リハその他 As Global.System.Data.DataColumn
        
        Private column通所リハ本人負担額 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導介護保険 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導結核 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導精神 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導その他 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導本人負担額 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護介護保険 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護結核 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護精神 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護その他 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護本人負担額 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護介護保険 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護結核 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護精神 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護その他 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護本人負担額 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護介護保険 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護結核 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護精神 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護その他 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護本人負担額 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護介護保険 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護結核 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護精神 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護その他 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護本人負担額 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設介護保険 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設結核 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設精神 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設その他 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設本人負担額 As Global.System.Data.DataColumn
        
        Private column介護老人保険施設介護保険 As Global.System.Data.DataColumn
        
        Private column介護老人保険施設結核 As Global.System.Data.DataColumn
        
        Private column介護老人保険施設精神 As Global.System.Data.DataColumn
        
        Private column介護老人保険施設その他 As Global.System.Data.DataColumn
        
        Private column介護老人保険施設本人負担額 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設介護保険 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設結核 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設精神 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設その他 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設本人負担額 As Global.System.Data.DataColumn
        
        Private column居宅介護支援介護保険 As Global.System.Data.DataColumn
        
        Private column居宅介護支援結核 As Global.System.Data.DataColumn
        
        Private column居宅介護支援精神 As Global.System.Data.DataColumn
        
        Private column居宅介護支援その他 As Global.System.Data.DataColumn
        
        Private column居宅介護支援本人負担額 As Global.System.Data.DataColumn
        
        Private column訪問介護 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与 As Global.System.Data.DataColumn
        
        Private column訪問看護 As Global.System.Data.DataColumn
        
        Private column訪問リハ As Global.System.Data.DataColumn
        
        Private column通所介護 As Global.System.Data.DataColumn
        
        Private column通所リハ As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護 As Global.System.Data.DataColumn
        
        Private column痴呆対応型共同生活介護 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護 As Global.System.Data.DataColumn
        
        Private column介護老人福祉施設 As Global.System.Data.DataColumn
        
        Private column介護老人保健施設 As Global.System.Data.DataColumn
        
        Private column介護療養型医療施設 As Global.System.Data.DataColumn
        
        Private column居宅介護支援 As Global.System.Data.DataColumn
        
        Private column有効期間開始 As Global.System.Data.DataColumn
        
        Private column有効期間終了 As Global.System.Data.DataColumn
        
        Private column公費摘要区分 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "公費給付"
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
        Public ReadOnly Property 認定証公費負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定証公費負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護券公費負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護券公費負担者番号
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
        Public ReadOnly Property 公費給付率1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費給付率1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費給付率2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費給付率2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費給付率3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費給付率3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生活保護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生活保護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護精神
            End Get
        End Property
        
    End Class
    
End Class
