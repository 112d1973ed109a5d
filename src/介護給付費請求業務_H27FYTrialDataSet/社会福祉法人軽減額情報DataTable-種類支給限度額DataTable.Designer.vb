Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 社会福祉法人軽減額情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 社会福祉法人軽減額情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 社会福祉法人軽減額情報RowDeleting(Me, New 社会福祉法人軽減額情報RowChangeEvent(CType(e.Row,社会福祉法人軽減額情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove社会福祉法人軽減額情報Row(ByVal row As 社会福祉法人軽減額情報Row)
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
            attribute2.FixedValue = "社会福祉法人軽減額情報DataTable"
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
    Partial Public Class 種類支給限度額DataTable
        Inherits Global.System.Data.TypedTableBase(Of 種類支給限度額Row)
        
        Private column種類支給限度額訪問介護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額訪問入浴 As Global.System.Data.DataColumn
        
        Private column種類支給限度額訪問看護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額訪問リハ As Global.System.Data.DataColumn
        
        Private column種類支給限度額通所介護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額通所リハ As Global.System.Data.DataColumn
        
        Private column種類支給限度額福祉用具貸与 As Global.System.Data.DataColumn
        
        Private column種類支給限度額短期入所生活介護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額短期入所療養介護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額夜間対応型訪問介護 As Global.System.Data.DataColumn
        
        Private column種類支給限度額認知症対応型通所介護 As Global.System.Data.DataColumn
        
        Private column表示 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "種類支給限度額"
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
        Public ReadOnly Property 種類支給限度額訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額訪問介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額訪問入浴Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額訪問入浴
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額訪問看護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額訪問リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額訪問リハ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額通所リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額通所リハ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額福祉用具貸与
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額短期入所生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額短期入所療養介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額短期入所療養介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額夜間対応型訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額夜間対応型訪問介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度額認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度額認知症対応型通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column表示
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 種類支給限度額Row
            Get
                Return CType(Me.Rows(index),種類支給限度額Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 種類支給限度額RowChanging As 種類支給限度額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 種類支給限度額RowChanged As 種類支給限度額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 種類支給限度額RowDeleting As 種類支給限度額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 種類支給限度額RowDeleted As 種類支給限度額RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add種類支給限度額Row(ByVal row As 種類支給限度額Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add種類支給限度額Row( _
                    ByVal 種類支給限度額訪問介護 As Integer,  _
                    ByVal 種類支給限度額訪問入浴 As Integer,  _
                    ByVal 種類支給限度額訪問看護 As Integer,  _
                    ByVal 種類支給限度額訪問リハ As Integer,  _
                    ByVal 種類支給限度額通所介護 As Integer,  _
                    ByVal 種類支給限度額通所リハ As Integer,  _
                    ByVal 種類支給限度額福祉用具貸与 As Integer,  _
                    ByVal 種類支給限度額短期入所生活介護 As Integer,  _
                    ByVal 種類支給限度額短期入所療養介護 As Integer,  _
                    ByVal 種類支給限度額夜間対応型訪問介護 As Integer,  _
                    ByVal 種類支給限度額認知症対応型通所介護 As Integer,  _
                    ByVal 表示 As Boolean) As 種類支給限度額Row
            Dim row種類支給限度額Row As 種類支給限度額Row = CType(Me.NewRow,種類支給限度額Row)
            Dim columnValuesArray() As Object = New Object() {種類支給限度額訪問介護, 種類支給限度額訪問入浴, 種類支給限度額訪問看護, 種類支給限度額訪問リハ, 種類支給限度額通所介護, 種類支給限度額通所リハ, 種類支給限度額福祉用具貸与, 種類支給限度額短期入所生活介護, 種類支給限度額短期入所療養介護, 種類支給限度額夜間対応型訪問介護, 種類支給限度額認知症対応型通所介護, 表示}
            row種類支給限度額Row.ItemArray = columnValuesArray
            Me.Rows.Add(row種類支給限度額Row)
            Return row種類支給限度額Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 種類支給限度額DataTable = CType(MyBase.Clone,種類支給限度額DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 種類支給限度額DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column種類支給限度額訪問介護 = MyBase.Columns("種類支給限度額訪問介護")
            Me.column種類支給限度額訪問入浴 = MyBase.Columns("種類支給限度額訪問入浴")
            Me.column種類支給限度額訪問看護 = MyBase.Columns("種類支給限度額訪問看護")
            Me.column種類支給限度額訪問リハ = MyBase.Columns("種類支給限度額訪問リハ")
            Me.column種類支給限度額通所介護 = MyBase.Columns("種類支給限度額通所介護")
            Me.column種類支給限度額通所リハ = MyBase.Columns("種類支給限度額通所リハ")
            Me.column種類支給限度額福祉用具貸与 = MyBase.Columns("種類支給限度額福祉用具貸与")
            Me.column種類支給限度額短期入所生活介護 = MyBase.Columns("種類支給限度額短期入所生活介護")
            Me.column種類支給限度額短期入所療養介護 = MyBase.Columns("種類支給限度額短期入所療養介護")
            Me.column種類支給限度額夜間対応型訪問介護 = MyBase.Columns("種類支給限度額夜間対応型訪問介護")
            Me.column種類支給限度額認知症対応型通所介護 = MyBase.Columns("種類支給限度額認知症対応型通所介護")
            Me.column表示 = MyBase.Columns("表示")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column種類支給限度額訪問介護 = New Global.System.Data.DataColumn("種類支給限度額訪問介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額訪問介護)
            Me.column種類支給限度額訪問入浴 = New Global.System.Data.DataColumn("種類支給限度額訪問入浴", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額訪問入浴)
            Me.column種類支給限度額訪問看護 = New Global.System.Data.DataColumn("種類支給限度額訪問看護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額訪問看護)
            Me.column種類支給限度額訪問リハ = New Global.System.Data.DataColumn("種類支給限度額訪問リハ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額訪問リハ)
            Me.column種類支給限度額通所介護 = New Global.System.Data.DataColumn("種類支給限度額通所介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額通所介護)
            Me.column種類支給限度額通所リハ = New Global.System.Data.DataColumn("種類支給限度額通所リハ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額通所リハ)
            Me.column種類支給限度額福祉用具貸与 = New Global.System.Data.DataColumn("種類支給限度額福祉用具貸与", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額福祉用具貸与)
            Me.column種類支給限度額短期入所生活介護 = New Global.System.Data.DataColumn("種類支給限度額短期入所生活介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額短期入所生活介護)
            Me.column種類支給限度額短期入所療養介護 = New Global.System.Data.DataColumn("種類支給限度額短期入所療養介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額短期入所療養介護)
            Me.column種類支給限度額夜間対応型訪問介護 = New Global.System.Data.DataColumn("種類支給限度額夜間対応型訪問介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額夜間対応型訪問介護)
            Me.column種類支給限度額認知症対応型通所介護 = New Global.System.Data.DataColumn("種類支給限度額認知症対応型通所介護", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column種類支給限度額認知症対応型通所介護)
            Me.column表示 = New Global.System.Data.DataColumn("表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column表示)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New種類支給限度額Row() As 種類支給限度額Row
            Return CType(Me.NewRow,種類支給限度額Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 種類支給限度額Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(種類支給限度額Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 種類支給限度額RowChanged(Me, New 種類支給限度額RowChangeEvent(CType(e.Row,種類支給限度額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 種類支給限度額RowChanging(Me, New 種類支給限度額RowChangeEvent(CType(e.Row,種類支給限度額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 種類支給限度額RowDeleted(Me, New 種類支給限度額RowChangeEvent(CType(e.Row,種類支給限度額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 種類支給限度額RowDeleting(Me, New 種類支給限度額RowChangeEvent(CType(e.Row,種類支給限度額Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove種類支給限度額Row(ByVal row As 種類支給限度額Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
