Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七_OldRow)
        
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
            attribute2.FixedValue = "様式第七_OldDataTable"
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
    Partial Public Class 様式第七の三DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七の三Row)
        
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private column生年月日元号 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column要介護状態区分 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column請求事業者郵便番号 As Global.System.Data.DataColumn
        
        Private column請求事業者所在地 As Global.System.Data.DataColumn
        
        Private column請求事業者連絡先 As Global.System.Data.DataColumn
        
        Private columnサービス単位数合計事業分 As Global.System.Data.DataColumn
        
        Private columnサービス単位数号家公費分 As Global.System.Data.DataColumn
        
        Private column単位数単価事業分 As Global.System.Data.DataColumn
        
        Private column給付率公費分 As Global.System.Data.DataColumn
        
        Private column事業費請求額事業分 As Global.System.Data.DataColumn
        
        Private column事業費請求額公費分 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "様式第七の三"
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
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日元号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日元号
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
        Public ReadOnly Property 性別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了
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
        Public ReadOnly Property 請求事業者事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数合計事業分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数合計事業分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数号家公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数号家公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価事業分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価事業分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付率公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付率公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額事業分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額事業分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚中Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚中
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚目Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚目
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第七の三Row
            Get
                Return CType(Me.Rows(index),様式第七の三Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七の三RowChanging As 様式第七の三RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七の三RowChanged As 様式第七の三RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七の三RowDeleting As 様式第七の三RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七の三RowDeleted As 様式第七の三RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第七の三Row(ByVal row As 様式第七の三Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第七の三Row( _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費1受給者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費2受給者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 公費3受給者番号 As Integer,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 整理番号 As Integer,  _
                    ByVal フリガナ As String,  _
                    ByVal 氏名 As String,  _
                    ByVal 生年月日元号 As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 性別 As String,  _
                    ByVal 要介護状態区分 As String,  _
                    ByVal 認定有効期間開始 As String,  _
                    ByVal 認定有効期間終了 As String,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険者番号 As Integer,  _
                    ByVal 請求事業者事業所番号 As String,  _
                    ByVal 請求事業者事業所名称 As String,  _
                    ByVal 請求事業者郵便番号 As String,  _
                    ByVal 請求事業者所在地 As String,  _
                    ByVal 請求事業者連絡先 As String,  _
                    ByVal サービス単位数合計事業分 As Integer,  _
                    ByVal サービス単位数号家公費分 As Integer,  _
                    ByVal 単位数単価事業分 As Integer,  _
                    ByVal 給付率公費分 As String,  _
                    ByVal 事業費請求額事業分 As String,  _
                    ByVal 事業費請求額公費分 As String,  _
                    ByVal 枚中 As Integer,  _
                    ByVal 枚目 As Integer) As 様式第七の三Row
            Dim row様式第七の三Row As 様式第七の三Row = CType(Me.NewRow,様式第七の三Row)
            Dim columnValuesArray() As Object = New Object() {公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, 整理番号, フリガナ, 氏名, 生年月日元号, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, サービス単位数合計事業分, サービス単位数号家公費分, 単位数単価事業分, 給付率公費分, 事業費請求額事業分, 事業費請求額公費分, 枚中, 枚目}
            row様式第七の三Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第七の三Row)
            Return row様式第七の三Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第七の三DataTable = CType(MyBase.Clone,様式第七の三DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第七の三DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column生年月日元号 = MyBase.Columns("生年月日元号")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別 = MyBase.Columns("性別")
            Me.column要介護状態区分 = MyBase.Columns("要介護状態区分")
            Me.column認定有効期間開始 = MyBase.Columns("認定有効期間開始")
            Me.column認定有効期間終了 = MyBase.Columns("認定有効期間終了")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column請求事業者事業所番号 = MyBase.Columns("請求事業者事業所番号")
            Me.column請求事業者事業所名称 = MyBase.Columns("請求事業者事業所名称")
            Me.column請求事業者郵便番号 = MyBase.Columns("請求事業者郵便番号")
            Me.column請求事業者所在地 = MyBase.Columns("請求事業者所在地")
            Me.column請求事業者連絡先 = MyBase.Columns("請求事業者連絡先")
            Me.columnサービス単位数合計事業分 = MyBase.Columns("サービス単位数合計事業分")
            Me.columnサービス単位数号家公費分 = MyBase.Columns("サービス単位数号家公費分")
            Me.column単位数単価事業分 = MyBase.Columns("単位数単価事業分")
            Me.column給付率公費分 = MyBase.Columns("給付率公費分")
            Me.column事業費請求額事業分 = MyBase.Columns("事業費請求額事業分")
            Me.column事業費請求額公費分 = MyBase.Columns("事業費請求額公費分")
            Me.column枚中 = MyBase.Columns("枚中")
            Me.column枚目 = MyBase.Columns("枚目")
        End Sub
        
    End Class
    
End Class
