Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChanged(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChanging(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowDeleted(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowDeleting(Me, New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報RowChangeEvent(CType(e.Row,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row)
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
            attribute2.FixedValue = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable"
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
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnサービス種類コード As Global.System.Data.DataColumn
        
        Private columnサービス項目コード As Global.System.Data.DataColumn
        
        Private column単位数 As Global.System.Data.DataColumn
        
        Private column日数_回数 As Global.System.Data.DataColumn
        
        Private column公費1対象日数_回数 As Global.System.Data.DataColumn
        
        Private column公費2対象日数_回数 As Global.System.Data.DataColumn
        
        Private column公費3対象日数_回数 As Global.System.Data.DataColumn
        
        Private columnサービス単位数 As Global.System.Data.DataColumn
        
        Private column公費1対象サービス単位数 As Global.System.Data.DataColumn
        
        Private column公費2対象サービス単位数 As Global.System.Data.DataColumn
        
        Private column公費3対象サービス単位数 As Global.System.Data.DataColumn
        
        Private column施設所在保険者番号 As Global.System.Data.DataColumn
        
        Private column摘要 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例"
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
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス項目コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス項目コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1対象日数_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1対象日数_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2対象日数_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2対象日数_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3対象日数_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3対象日数_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1対象サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1対象サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2対象サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2対象サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3対象サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3対象サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 施設所在保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column施設所在保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
            Get
                Return CType(Me.Rows(index),介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChanging As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChanged As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowDeleting As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowDeleted As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row(ByVal 交換情報識別番号 As String, ByVal レコード種別コード As String, ByVal サービス提供年月 As String, ByVal 事業所番号 As String, ByVal 証記載保険者番号 As String, ByVal 被保険者番号 As String, ByVal サービス種類コード As String, ByVal サービス項目コード As String, ByVal 単位数 As String, ByVal 日数_回数 As String, ByVal 公費1対象日数_回数 As String, ByVal 公費2対象日数_回数 As String, ByVal 公費3対象日数_回数 As String, ByVal サービス単位数 As String, ByVal 公費1対象サービス単位数 As String, ByVal 公費2対象サービス単位数 As String, ByVal 公費3対象サービス単位数 As String, ByVal 施設所在保険者番号 As String, ByVal 摘要 As String) As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
            Dim rowy介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row = CType(Me.NewRow,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, サービス種類コード, サービス項目コード, 単位数, 日数_回数, 公費1対象日数_回数, 公費2対象日数_回数, 公費3対象日数_回数, サービス単位数, 公費1対象サービス単位数, 公費2対象サービス単位数, 公費3対象サービス単位数, 施設所在保険者番号, 摘要}
            rowy介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowy介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row)
            Return rowy介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable = CType(MyBase.Clone,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable()
        End Function
        
    End Class
    
End Class
