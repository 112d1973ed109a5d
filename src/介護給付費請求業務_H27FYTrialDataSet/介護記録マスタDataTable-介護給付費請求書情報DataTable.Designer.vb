Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタDataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護記録マスタRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護記録マスタRow() As 介護記録マスタRow
            Return CType(Me.NewRow,介護記録マスタRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護記録マスタRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護記録マスタRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 介護記録マスタRowChanged(Me, New 介護記録マスタRowChangeEvent(CType(e.Row,介護記録マスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 介護記録マスタRowChanging(Me, New 介護記録マスタRowChangeEvent(CType(e.Row,介護記録マスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護記録マスタRowDeleted(Me, New 介護記録マスタRowChangeEvent(CType(e.Row,介護記録マスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護記録マスタRowDeleting(Me, New 介護記録マスタRowChangeEvent(CType(e.Row,介護記録マスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護記録マスタRow(ByVal row As 介護記録マスタRow)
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
            attribute2.FixedValue = "介護記録マスタDataTable"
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
    Partial Public Class 介護給付費請求書情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護給付費請求書情報Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column保険_公費等区分コード As Global.System.Data.DataColumn
        
        Private column法別番号 As Global.System.Data.DataColumn
        
        Private column請求情報区分コード As Global.System.Data.DataColumn
        
        Private columnサービス費用件数 As Global.System.Data.DataColumn
        
        Private columnサービス費用単位数 As Global.System.Data.DataColumn
        
        Private columnサービス費用費用合計 As Global.System.Data.DataColumn
        
        Private columnサービス費用保険請求額 As Global.System.Data.DataColumn
        
        Private columnサービス費用公費請求額 As Global.System.Data.DataColumn
        
        Private columnサービス費用利用者負担 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等件数 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等延べ日数 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等費用合計 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等利用者負担 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等公費請求額 As Global.System.Data.DataColumn
        
        Private column特定入所者介護サービス費等保険請求額 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "介護給付費請求書情報"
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
        Public ReadOnly Property 保険_公費等区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column保険_公費等区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 法別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column法別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求情報区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column請求情報区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用保険請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス費用利用者負担Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス費用利用者負担
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等延べ日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等延べ日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等費用合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等利用者負担Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等利用者負担
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等公費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費等保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費等保険請求額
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 介護給付費請求書情報Row
            Get
                Return CType(Me.Rows(index),介護給付費請求書情報Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書情報RowChanging As 介護給付費請求書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書情報RowChanged As 介護給付費請求書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書情報RowDeleting As 介護給付費請求書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書情報RowDeleted As 介護給付費請求書情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護給付費請求書情報Row(ByVal row As 介護給付費請求書情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護給付費請求書情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 保険_公費等区分コード As String,  _
                    ByVal 法別番号 As String,  _
                    ByVal 請求情報区分コード As String,  _
                    ByVal サービス費用件数 As String,  _
                    ByVal サービス費用単位数 As String,  _
                    ByVal サービス費用費用合計 As String,  _
                    ByVal サービス費用保険請求額 As String,  _
                    ByVal サービス費用公費請求額 As String,  _
                    ByVal サービス費用利用者負担 As String,  _
                    ByVal 特定入所者介護サービス費等件数 As String,  _
                    ByVal 特定入所者介護サービス費等延べ日数 As String,  _
                    ByVal 特定入所者介護サービス費等費用合計 As String,  _
                    ByVal 特定入所者介護サービス費等利用者負担 As String,  _
                    ByVal 特定入所者介護サービス費等公費請求額 As String,  _
                    ByVal 特定入所者介護サービス費等保険請求額 As String) As 介護給付費請求書情報Row
            Dim r_介護給付費請求書情報Row As 介護給付費請求書情報Row = CType(Me.NewRow,介護給付費請求書情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, サービス提供年月, 事業所番号, 保険_公費等区分コード, 法別番号, 請求情報区分コード, サービス費用件数, サービス費用単位数, サービス費用費用合計, サービス費用保険請求額, サービス費用公費請求額, サービス費用利用者負担, 特定入所者介護サービス費等件数, 特定入所者介護サービス費等延べ日数, 特定入所者介護サービス費等費用合計, 特定入所者介護サービス費等利用者負担, 特定入所者介護サービス費等公費請求額, 特定入所者介護サービス費等保険請求額}
            r_介護給付費請求書情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(r_介護給付費請求書情報Row)
            Return r_介護給付費請求書情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護給付費請求書情報DataTable = CType(MyBase.Clone,介護給付費請求書情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護給付費請求書情報DataTable()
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
            Me.columnサービス費用保険請求額 = MyBase.Columns("サービス費用保険請求額")
            Me.columnサービス費用公費請求額 = MyBase.Columns("サービス費用公費請求額")
            Me.columnサービス費用利用者負担 = MyBase.Columns("サービス費用利用者負担")
            Me.column特定入所者介護サービス費等件数 = MyBase.Columns("特定入所者介護サービス費等件数")
            Me.column特定入所者介護サービス費等延べ日数 = MyBase.Columns("特定入所者介護サービス費等延べ日数")
            Me.column特定入所者介護サービス費等費用合計 = MyBase.Columns("特定入所者介護サービス費等費用合計")
            Me.column特定入所者介護サービス費等利用者負担 = MyBase.Columns("特定入所者介護サービス費等利用者負担")
            Me.column特定入所者介護サービス費等公費請求額 = MyBase.Columns("特定入所者介護サービス費等公費請求額")
            Me.column特定入所者介護サービス費等保険請求額 = MyBase.Columns("特定入所者介護サービス費等保険請求額")
        End Sub
        
    End Class
    
End Class
