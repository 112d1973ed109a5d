Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 給付管理票総括票情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 給付管理票総括票情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.column提出年月 = New Global.System.Data.DataColumn("提出年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column提出年月)
            Me.column提出年月保険者番号 = New Global.System.Data.DataColumn("提出年月保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column提出年月保険者番号)
            Me.column居宅介護支援事業所番号 = New Global.System.Data.DataColumn("居宅介護支援事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業所番号)
            Me.column居宅サービス計画作成区分コード = New Global.System.Data.DataColumn("居宅サービス計画作成区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成区分コード)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票新規件数 = New Global.System.Data.DataColumn("他県分訪問通所サービス・居宅サービス給付管理票新規件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票新規件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column他県分訪問通所サービス_居宅サービス給付管理票新規件数")
            Me._column他県分訪問通所サービス_居宅サービス給付管理票新規件数.ExtendedProperties.Add("Generator_UserColumnName", "他県分訪問通所サービス・居宅サービス給付管理票新規件数")
            MyBase.Columns.Add(Me._column他県分訪問通所サービス_居宅サービス給付管理票新規件数)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票修正件数 = New Global.System.Data.DataColumn("他県分訪問通所サービス・居宅サービス給付管理票修正件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票修正件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column他県分訪問通所サービス_居宅サービス給付管理票修正件数")
            Me._column他県分訪問通所サービス_居宅サービス給付管理票修正件数.ExtendedProperties.Add("Generator_UserColumnName", "他県分訪問通所サービス・居宅サービス給付管理票修正件数")
            MyBase.Columns.Add(Me._column他県分訪問通所サービス_居宅サービス給付管理票修正件数)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票取消件数 = New Global.System.Data.DataColumn("他県分訪問通所サービス・居宅サービス給付管理票取消件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column他県分訪問通所サービス_居宅サービス給付管理票取消件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column他県分訪問通所サービス_居宅サービス給付管理票取消件数")
            Me._column他県分訪問通所サービス_居宅サービス給付管理票取消件数.ExtendedProperties.Add("Generator_UserColumnName", "他県分訪問通所サービス・居宅サービス給付管理票取消件数")
            MyBase.Columns.Add(Me._column他県分訪問通所サービス_居宅サービス給付管理票取消件数)
            Me.column他県分短期入所サービス給付管理票新規件数 = New Global.System.Data.DataColumn("他県分短期入所サービス給付管理票新規件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column他県分短期入所サービス給付管理票新規件数)
            Me.column他県分短期入所サービス給付管理票修正件数 = New Global.System.Data.DataColumn("他県分短期入所サービス給付管理票修正件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column他県分短期入所サービス給付管理票修正件数)
            Me.column他県分短期入所サービス給付管理票取消件数 = New Global.System.Data.DataColumn("他県分短期入所サービス給付管理票取消件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column他県分短期入所サービス給付管理票取消件数)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票新規件数 = New Global.System.Data.DataColumn("自県分訪問通所サービス・居宅サービス給付管理票新規件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票新規件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column自県分訪問通所サービス_居宅サービス給付管理票新規件数")
            Me._column自県分訪問通所サービス_居宅サービス給付管理票新規件数.ExtendedProperties.Add("Generator_UserColumnName", "自県分訪問通所サービス・居宅サービス給付管理票新規件数")
            MyBase.Columns.Add(Me._column自県分訪問通所サービス_居宅サービス給付管理票新規件数)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票修正件数 = New Global.System.Data.DataColumn("自県分訪問通所サービス・居宅サービス給付管理票修正件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票修正件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column自県分訪問通所サービス_居宅サービス給付管理票修正件数")
            Me._column自県分訪問通所サービス_居宅サービス給付管理票修正件数.ExtendedProperties.Add("Generator_UserColumnName", "自県分訪問通所サービス・居宅サービス給付管理票修正件数")
            MyBase.Columns.Add(Me._column自県分訪問通所サービス_居宅サービス給付管理票修正件数)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票取消件数 = New Global.System.Data.DataColumn("自県分訪問通所サービス・居宅サービス給付管理票取消件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column自県分訪問通所サービス_居宅サービス給付管理票取消件数.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column自県分訪問通所サービス_居宅サービス給付管理票取消件数")
            Me._column自県分訪問通所サービス_居宅サービス給付管理票取消件数.ExtendedProperties.Add("Generator_UserColumnName", "自県分訪問通所サービス・居宅サービス給付管理票取消件数")
            MyBase.Columns.Add(Me._column自県分訪問通所サービス_居宅サービス給付管理票取消件数)
            Me.column自県分短期入所サービス給付管理票新規件数 = New Global.System.Data.DataColumn("自県分短期入所サービス給付管理票新規件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column自県分短期入所サービス給付管理票新規件数)
            Me.column自県分短期入所サービス給付管理票修正件数 = New Global.System.Data.DataColumn("自県分短期入所サービス給付管理票修正件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column自県分短期入所サービス給付管理票修正件数)
            Me.column自県分短期入所サービス給付管理票取消件数 = New Global.System.Data.DataColumn("自県分短期入所サービス給付管理票取消件数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column自県分短期入所サービス給付管理票取消件数)
            Me.column交換情報識別番号.MaxLength = 4
            Me.column提出年月.MaxLength = 6
            Me.column提出年月保険者番号.MaxLength = 8
            Me.column居宅介護支援事業所番号.MaxLength = 10
            Me.column居宅サービス計画作成区分コード.MaxLength = 1
            Me._column他県分訪問通所サービス_居宅サービス給付管理票新規件数.MaxLength = 6
            Me._column他県分訪問通所サービス_居宅サービス給付管理票修正件数.MaxLength = 6
            Me._column他県分訪問通所サービス_居宅サービス給付管理票取消件数.MaxLength = 6
            Me.column他県分短期入所サービス給付管理票新規件数.MaxLength = 6
            Me.column他県分短期入所サービス給付管理票修正件数.MaxLength = 6
            Me.column他県分短期入所サービス給付管理票取消件数.MaxLength = 6
            Me._column自県分訪問通所サービス_居宅サービス給付管理票新規件数.MaxLength = 9
            Me._column自県分訪問通所サービス_居宅サービス給付管理票修正件数.MaxLength = 9
            Me._column自県分訪問通所サービス_居宅サービス給付管理票取消件数.MaxLength = 9
            Me.column自県分短期入所サービス給付管理票新規件数.MaxLength = 9
            Me.column自県分短期入所サービス給付管理票修正件数.MaxLength = 9
            Me.column自県分短期入所サービス給付管理票取消件数.MaxLength = 9
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New給付管理票総括票情報Row() As 給付管理票総括票情報Row
            Return CType(Me.NewRow,給付管理票総括票情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 給付管理票総括票情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(給付管理票総括票情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.給付管理票総括票情報RowChangedEvent) Is Nothing) Then
                RaiseEvent 給付管理票総括票情報RowChanged(Me, New 給付管理票総括票情報RowChangeEvent(CType(e.Row,給付管理票総括票情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.給付管理票総括票情報RowChangingEvent) Is Nothing) Then
                RaiseEvent 給付管理票総括票情報RowChanging(Me, New 給付管理票総括票情報RowChangeEvent(CType(e.Row,給付管理票総括票情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.給付管理票総括票情報RowDeletedEvent) Is Nothing) Then
                RaiseEvent 給付管理票総括票情報RowDeleted(Me, New 給付管理票総括票情報RowChangeEvent(CType(e.Row,給付管理票総括票情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.給付管理票総括票情報RowDeletingEvent) Is Nothing) Then
                RaiseEvent 給付管理票総括票情報RowDeleting(Me, New 給付管理票総括票情報RowChangeEvent(CType(e.Row,給付管理票総括票情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove給付管理票総括票情報Row(ByVal row As 給付管理票総括票情報Row)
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
            attribute2.FixedValue = "給付管理票総括票情報DataTable"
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
    Partial Public Class 居住環境DataTable
        Inherits Global.System.Data.TypedTableBase(Of 居住環境Row)
        
        Private column居住環境 As Global.System.Data.DataColumn
        
        Private column説明 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "居住環境"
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
        Public ReadOnly Property 居住環境Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居住環境
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 説明Column() As Global.System.Data.DataColumn
            Get
                Return Me.column説明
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 居住環境Row
            Get
                Return CType(Me.Rows(index),居住環境Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 居住環境RowChanging As 居住環境RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 居住環境RowChanged As 居住環境RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 居住環境RowDeleting As 居住環境RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 居住環境RowDeleted As 居住環境RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add居住環境Row(ByVal row As 居住環境Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add居住環境Row(ByVal 居住環境 As String, ByVal 説明 As String) As 居住環境Row
            Dim row居住環境Row As 居住環境Row = CType(Me.NewRow,居住環境Row)
            Dim columnValuesArray() As Object = New Object() {居住環境, 説明}
            row居住環境Row.ItemArray = columnValuesArray
            Me.Rows.Add(row居住環境Row)
            Return row居住環境Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 居住環境DataTable = CType(MyBase.Clone,居住環境DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 居住環境DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column居住環境 = MyBase.Columns("居住環境")
            Me.column説明 = MyBase.Columns("説明")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column居住環境 = New Global.System.Data.DataColumn("居住環境", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居住環境)
            Me.column説明 = New Global.System.Data.DataColumn("説明", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column説明)
            Me.column居住環境.MaxLength = 50
            Me.column説明.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New居住環境Row() As 居住環境Row
            Return CType(Me.NewRow,居住環境Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 居住環境Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(居住環境Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.居住環境RowChangedEvent) Is Nothing) Then
                RaiseEvent 居住環境RowChanged(Me, New 居住環境RowChangeEvent(CType(e.Row,居住環境Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
