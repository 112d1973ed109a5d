Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class 級地区分DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分RowChanged As 級地区分RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分RowDeleting As 級地区分RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分RowDeleted As 級地区分RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add級地区分Row(ByVal row As 級地区分Row)
            MyBase.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add級地区分Row(ByVal サービス種類 As String, ByVal 特別区 As Double, ByVal 特甲地 As Double, ByVal 甲地 As Double, ByVal 乙地 As Double, ByVal その他 As Double, ByVal サービス種類コード As Double) As 級地区分Row
            Dim rowBuffer As 級地区分Row = CType(Me.NewRow,級地区分Row)
            Dim columnValuesArray() As Object = New Object() {サービス種類, 特別区, 特甲地, 甲地, 乙地, その他, サービス種類コード}
            rowBuffer.ItemArray = columnValuesArray
            MyBase.Rows.Add(rowBuffer)
            Return rowBuffer
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 級地区分DataTable = CType(MyBase.Clone,級地区分DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 級地区分DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnサービス種類 = MyBase.Columns("サービス種類")
            Me.column特別区 = MyBase.Columns("特別区")
            Me.column特甲地 = MyBase.Columns("特甲地")
            Me.column甲地 = MyBase.Columns("甲地")
            Me.column乙地 = MyBase.Columns("乙地")
            Me.columnその他 = MyBase.Columns("その他")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnサービス種類 = New Global.System.Data.DataColumn("サービス種類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類)
            Me.column特別区 = New Global.System.Data.DataColumn("特別区", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別区)
            Me.column特甲地 = New Global.System.Data.DataColumn("特甲地", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特甲地)
            Me.column甲地 = New Global.System.Data.DataColumn("甲地", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column甲地)
            Me.column乙地 = New Global.System.Data.DataColumn("乙地", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column乙地)
            Me.columnその他 = New Global.System.Data.DataColumn("その他", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnその他)
            Me.columnサービス種類コード = New Global.System.Data.DataColumn("サービス種類コード", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類コード)
            Me.columnサービス種類.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New級地区分Row() As 級地区分Row
            Return CType(Me.NewRow,級地区分Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 級地区分Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(級地区分Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.級地区分RowChangedEvent) Is Nothing) Then
                RaiseEvent 級地区分RowChanged(Me, New 級地区分RowChangeEvent(CType(e.Row,級地区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.級地区分RowChangingEvent) Is Nothing) Then
                RaiseEvent 級地区分RowChanging(Me, New 級地区分RowChangeEvent(CType(e.Row,級地区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.級地区分RowDeletedEvent) Is Nothing) Then
                RaiseEvent 級地区分RowDeleted(Me, New 級地区分RowChangeEvent(CType(e.Row,級地区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.級地区分RowDeletingEvent) Is Nothing) Then
                RaiseEvent 級地区分RowDeleting(Me, New 級地区分RowChangeEvent(CType(e.Row,級地区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove級地区分Row(ByVal row As 級地区分Row)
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
            attribute2.FixedValue = "級地区分DataTable"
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
    Partial Public Class 級地区分1DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分1Row)
        
        Private column級地区分 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導単価 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与単価 As Global.System.Data.DataColumn
        
        Private column居宅介護支援単価 As Global.System.Data.DataColumn
        
        Private column訪問看護単価 As Global.System.Data.DataColumn
        
        Private column訪問リハビリ単価 As Global.System.Data.DataColumn
        
        Private column通所介護単価 As Global.System.Data.DataColumn
        
        Private column通所リハビリ単価 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護単価 As Global.System.Data.DataColumn
        
        Private column短期入所療養単価 As Global.System.Data.DataColumn
        
        Private column介護福祉施設単価 As Global.System.Data.DataColumn
        
        Private column介護保険施設単価 As Global.System.Data.DataColumn
        
        Private column介護療養施設単価 As Global.System.Data.DataColumn
        
        Private column訪問介護単価 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型共同生活介護_短期利用以外_単価 As Global.System.Data.DataColumn
        
        Private column介護予防特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問入浴介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問看護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問リハビリテーション単価 As Global.System.Data.DataColumn
        
        Private column介護予防通所介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防通所リハビリテーション単価 As Global.System.Data.DataColumn
        
        Private column介護予防福祉用具貸与単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所療養介護_保健施設_単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所療養介護_病院_単価 As Global.System.Data.DataColumn
        
        Private column介護予防居宅療養管理指導単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型共同生活介護_短期利用以外_単価 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防支援単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型共同生活介護_短期利用_単価 As Global.System.Data.DataColumn
        
        Private column夜間対応型訪問介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型通所介護単価 As Global.System.Data.DataColumn
        
        Private column小規模多機能型居宅介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型通所介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防小規模多機能型居宅介護単価 As Global.System.Data.DataColumn
        
        Private column地域密着型介護福祉施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column地域密着型特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型共同生活介護_短期利用_単価 As Global.System.Data.DataColumn
        
        Private columnサービス種類 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "級地区分1"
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
        Public ReadOnly Property 級地区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column級地区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハビリ単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハビリ単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護福祉施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護福祉施設単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護保険施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護保険施設単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養施設単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護_短期利用以外_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護_短期利用以外_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問入浴介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問入浴介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問看護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問看護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問リハビリテーション単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問リハビリテーション単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所リハビリテーション単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所リハビリテーション単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防福祉用具貸与単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防福祉用具貸与単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_保健施設_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_保健施設_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_病院_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_病院_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防居宅療養管理指導単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防居宅療養管理指導単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護_短期利用以外_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護_短期利用以外_単価
            End Get
        End Property
        
    End Class
    
End Class
