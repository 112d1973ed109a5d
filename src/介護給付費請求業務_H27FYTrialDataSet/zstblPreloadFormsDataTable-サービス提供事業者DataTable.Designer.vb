Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class zstblPreloadFormsDataTable
        Inherits Global.System.Data.TypedTableBase(Of zstblPreloadFormsRow)
        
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
            attribute2.FixedValue = "zstblPreloadFormsDataTable"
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
    Partial Public Class サービス提供事業者DataTable
        Inherits Global.System.Data.TypedTableBase(Of サービス提供事業者Row)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス業者番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス業者事業所名 As Global.System.Data.DataColumn
        
        Private column郵便番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス業者事業所所在地 As Global.System.Data.DataColumn
        
        Private column居宅サービス業者事業所連絡先 As Global.System.Data.DataColumn
        
        Private column割引率設定 As Global.System.Data.DataColumn
        
        Private column基準該当事業所の介護報酬 As Global.System.Data.DataColumn
        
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
        
        Private column痴呆対応型共同生活介護単価 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号 As Global.System.Data.DataColumn
        
        Private column級地区分 As Global.System.Data.DataColumn
        
        Private columnサービス識別 As Global.System.Data.DataColumn
        
        Private column介護の種類 As Global.System.Data.DataColumn
        
        Private column居住環境 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "サービス提供事業者"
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
        Public ReadOnly Property 居宅サービス業者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス業者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス業者事業所名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス業者事業所名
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
        Public ReadOnly Property 居宅サービス業者事業所所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス業者事業所所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス業者事業所連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス業者事業所連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 割引率設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column割引率設定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基準該当事業所の介護報酬Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基準該当事業所の介護報酬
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
        Public ReadOnly Property 痴呆対応型共同生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 級地区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column級地区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス識別Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス識別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護の種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護の種類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居住環境Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居住環境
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As サービス提供事業者Row
            Get
                Return CType(Me.Rows(index),サービス提供事業者Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供事業者RowChanging As サービス提供事業者RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供事業者RowChanged As サービス提供事業者RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供事業者RowDeleting As サービス提供事業者RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供事業者RowDeleted As サービス提供事業者RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addサービス提供事業者Row(ByVal row As サービス提供事業者Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addサービス提供事業者Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 居宅サービス業者番号 As String,  _
                    ByVal 居宅サービス業者事業所名 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 居宅サービス業者事業所所在地 As String,  _
                    ByVal 居宅サービス業者事業所連絡先 As String,  _
                    ByVal 割引率設定 As Integer,  _
                    ByVal 基準該当事業所の介護報酬 As String,  _
                    ByVal 居宅療養管理指導単価 As Decimal,  _
                    ByVal 福祉用具貸与単価 As Decimal,  _
                    ByVal 居宅介護支援単価 As Decimal,  _
                    ByVal 訪問看護単価 As Decimal,  _
                    ByVal 訪問リハビリ単価 As Decimal,  _
                    ByVal 通所介護単価 As Decimal,  _
                    ByVal 通所リハビリ単価 As Decimal,  _
                    ByVal 短期入所生活介護単価 As Decimal,  _
                    ByVal 短期入所療養単価 As Decimal,  _
                    ByVal 介護福祉施設単価 As Decimal,  _
                    ByVal 介護保険施設単価 As Decimal,  _
                    ByVal 介護療養施設単価 As Decimal,  _
                    ByVal 訪問介護単価 As Decimal,  _
                    ByVal 訪問入浴介護単価 As Decimal,  _
                    ByVal 痴呆対応型共同生活介護単価 As Decimal,  _
                    ByVal 特定施設入所者生活介護単価 As Decimal,  _
                    ByVal 担当介護支援専門員番号 As String,  _
                    ByVal 級地区分 As String,  _
                    ByVal サービス識別 As String,  _
                    ByVal 介護の種類 As String,  _
                    ByVal 居住環境 As String,  _
                    ByVal 実施年月 As String) As サービス提供事業者Row
            Dim rowサービス提供事業者Row As サービス提供事業者Row = CType(Me.NewRow,サービス提供事業者Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 居宅サービス業者番号, 居宅サービス業者事業所名, 郵便番号, 居宅サービス業者事業所所在地, 居宅サービス業者事業所連絡先, 割引率設定, 基準該当事業所の介護報酬, 居宅療養管理指導単価, 福祉用具貸与単価, 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所介護単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単価, 介護福祉施設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 痴呆対応型共同生活介護単価, 特定施設入所者生活介護単価, 担当介護支援専門員番号, 級地区分, サービス識別, 介護の種類, 居住環境, 実施年月}
            rowサービス提供事業者Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowサービス提供事業者Row)
            Return rowサービス提供事業者Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As サービス提供事業者DataTable = CType(MyBase.Clone,サービス提供事業者DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New サービス提供事業者DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column居宅サービス業者番号 = MyBase.Columns("居宅サービス業者番号")
            Me.column居宅サービス業者事業所名 = MyBase.Columns("居宅サービス業者事業所名")
            Me.column郵便番号 = MyBase.Columns("郵便番号")
            Me.column居宅サービス業者事業所所在地 = MyBase.Columns("居宅サービス業者事業所所在地")
            Me.column居宅サービス業者事業所連絡先 = MyBase.Columns("居宅サービス業者事業所連絡先")
            Me.column割引率設定 = MyBase.Columns("割引率設定")
            Me.column基準該当事業所の介護報酬 = MyBase.Columns("基準該当事業所の介護報酬")
            Me.column居宅療養管理指導単価 = MyBase.Columns("居宅療養管理指導単価")
            Me.column福祉用具貸与単価 = MyBase.Columns("福祉用具貸与単価")
            Me.column居宅介護支援単価 = MyBase.Columns("居宅介護支援単価")
            Me.column訪問看護単価 = MyBase.Columns("訪問看護単価")
            Me.column訪問リハビリ単価 = MyBase.Columns("訪問リハビリ単価")
            Me.column通所介護単価 = MyBase.Columns("通所介護単価")
            Me.column通所リハビリ単価 = MyBase.Columns("通所リハビリ単価")
            Me.column短期入所生活介護単価 = MyBase.Columns("短期入所生活介護単価")
            Me.column短期入所療養単価 = MyBase.Columns("短期入所療養単価")
            Me.column介護福祉施設単価 = MyBase.Columns("介護福祉施設単価")
            Me.column介護保険施設単価 = MyBase.Columns("介護保険施設単価")
            Me.column介護療養施設単価 = MyBase.Columns("介護療養施設単価")
            Me.column訪問介護単価 = MyBase.Columns("訪問介護単価")
            Me.column訪問入浴介護単価 = MyBase.Columns("訪問入浴介護単価")
            Me.column痴呆対応型共同生活介護単価 = MyBase.Columns("痴呆対応型共同生活介護単価")
            Me.column特定施設入所者生活介護単価 = MyBase.Columns("特定施設入所者生活介護単価")
            Me.column担当介護支援専門員番号 = MyBase.Columns("担当介護支援専門員番号")
            Me.column級地区分 = MyBase.Columns("級地区分")
            Me.columnサービス識別 = MyBase.Columns("サービス識別")
            Me.column介護の種類 = MyBase.Columns("介護の種類")
            Me.column居住環境 = MyBase.Columns("居住環境")
            Me.column実施年月 = MyBase.Columns("実施年月")
        End Sub
        
    End Class
    
End Class
