Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第九DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第九Row)
        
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
            attribute2.FixedValue = "様式第九DataTable"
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
    Partial Public Class 様式第五DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第五Row)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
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
        
        Private column居宅サービス計画 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所名称 As Global.System.Data.DataColumn
        
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column短期入所実日数 As Global.System.Data.DataColumn
        
        Private columnサービス単位数合計 As Global.System.Data.DataColumn
        
        Private column公費対象単位数合計 As Global.System.Data.DataColumn
        
        Private column傷病名 As Global.System.Data.DataColumn
        
        Private column識別番号1 As Global.System.Data.DataColumn
        
        Private column識別番号2 As Global.System.Data.DataColumn
        
        Private column識別番号3 As Global.System.Data.DataColumn
        
        Private column識別番号4 As Global.System.Data.DataColumn
        
        Private column識別番号5 As Global.System.Data.DataColumn
        
        Private column内容1 As Global.System.Data.DataColumn
        
        Private column内容2 As Global.System.Data.DataColumn
        
        Private column内容3 As Global.System.Data.DataColumn
        
        Private column内容4 As Global.System.Data.DataColumn
        
        Private column内容5 As Global.System.Data.DataColumn
        
        Private column単位数1 As Global.System.Data.DataColumn
        
        Private column単位数2 As Global.System.Data.DataColumn
        
        Private column単位数3 As Global.System.Data.DataColumn
        
        Private column単位数4 As Global.System.Data.DataColumn
        
        Private column単位数5 As Global.System.Data.DataColumn
        
        Private column回数1 As Global.System.Data.DataColumn
        
        Private column回数2 As Global.System.Data.DataColumn
        
        Private column回数3 As Global.System.Data.DataColumn
        
        Private column回数4 As Global.System.Data.DataColumn
        
        Private column回数5 As Global.System.Data.DataColumn
        
        Private column保険分単位数1 As Global.System.Data.DataColumn
        
        Private column保険分単位数2 As Global.System.Data.DataColumn
        
        Private column保険分単位数3 As Global.System.Data.DataColumn
        
        Private column保険分単位数4 As Global.System.Data.DataColumn
        
        Private column保険分単位数5 As Global.System.Data.DataColumn
        
        Private column保険分単位数合計 As Global.System.Data.DataColumn
        
        Private column公費回数11 As Global.System.Data.DataColumn
        
        Private column公費回数12 As Global.System.Data.DataColumn
        
        Private column公費回数13 As Global.System.Data.DataColumn
        
        Private column公費回数14 As Global.System.Data.DataColumn
        
        Private column公費回数15 As Global.System.Data.DataColumn
        
        Private column公費回数21 As Global.System.Data.DataColumn
        
        Private column公費回数22 As Global.System.Data.DataColumn
        
        Private column公費回数23 As Global.System.Data.DataColumn
        
        Private column公費回数24 As Global.System.Data.DataColumn
        
        Private column公費回数25 As Global.System.Data.DataColumn
        
        Private column公費回数31 As Global.System.Data.DataColumn
        
        Private column公費回数32 As Global.System.Data.DataColumn
        
        Private column公費回数33 As Global.System.Data.DataColumn
        
        Private column公費回数34 As Global.System.Data.DataColumn
        
        Private column公費回数35 As Global.System.Data.DataColumn
        
        Private column公費分単位数11 As Global.System.Data.DataColumn
        
        Private column公費分単位数12 As Global.System.Data.DataColumn
        
        Private column公費分単位数13 As Global.System.Data.DataColumn
        
        Private column公費分単位数14 As Global.System.Data.DataColumn
        
        Private column公費分単位数15 As Global.System.Data.DataColumn
        
        Private column公費分単位数21 As Global.System.Data.DataColumn
        
        Private column公費分単位数22 As Global.System.Data.DataColumn
        
        Private column公費分単位数23 As Global.System.Data.DataColumn
        
        Private column公費分単位数24 As Global.System.Data.DataColumn
        
        Private column公費分単位数25 As Global.System.Data.DataColumn
        
        Private column公費分単位数31 As Global.System.Data.DataColumn
        
        Private column公費分単位数32 As Global.System.Data.DataColumn
        
        Private column公費分単位数33 As Global.System.Data.DataColumn
        
        Private column公費分単位数34 As Global.System.Data.DataColumn
        
        Private column公費分単位数35 As Global.System.Data.DataColumn
        
        Private column公費分単位数合計 As Global.System.Data.DataColumn
        
        Private column摘要1 As Global.System.Data.DataColumn
        
        Private column摘要2 As Global.System.Data.DataColumn
        
        Private column摘要3 As Global.System.Data.DataColumn
        
        Private column摘要4 As Global.System.Data.DataColumn
        
        Private column摘要5 As Global.System.Data.DataColumn
        
        Private column計画単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数 As Global.System.Data.DataColumn
        
        Private column給付単位数保険分 As Global.System.Data.DataColumn
        
        Private column給付単位数公費分 As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        Private column請求額 As Global.System.Data.DataColumn
        
        Private column単位数単価 As Global.System.Data.DataColumn
        
        Private column保険請求額保険分 As Global.System.Data.DataColumn
        
        Private column保険請求額公費分 As Global.System.Data.DataColumn
        
        Private column利用者負担額保険分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費分 As Global.System.Data.DataColumn
        
        Private column保険分特定治療給付単位数 As Global.System.Data.DataColumn
        
        Private column保険分特定治療給付率 As Global.System.Data.DataColumn
        
        Private column保険分特定治療請求額 As Global.System.Data.DataColumn
        
        Private column保険分特定治療利用者負担額 As Global.System.Data.DataColumn
        
        Private column公費分特定治療給付単位数 As Global.System.Data.DataColumn
        
        Private column公費分特定治療給付率 As Global.System.Data.DataColumn
        
        Private column公費分特定治療請求額 As Global.System.Data.DataColumn
        
        Private column公費分特定治療利用者負担額 As Global.System.Data.DataColumn
        
        Private columnサービス内容1 As Global.System.Data.DataColumn
        
        Private columnサービス内容2 As Global.System.Data.DataColumn
        
        Private columnサービス内容3 As Global.System.Data.DataColumn
        
        Private columnサービス内容4 As Global.System.Data.DataColumn
        
        Private columnサービスコード1 As Global.System.Data.DataColumn
        
        Private columnサービスコード2 As Global.System.Data.DataColumn
        
        Private columnサービスコード3 As Global.System.Data.DataColumn
        
        Private columnサービスコード4 As Global.System.Data.DataColumn
        
        Private column費用単価1 As Global.System.Data.DataColumn
        
        Private column費用単価2 As Global.System.Data.DataColumn
        
        Private column費用単価3 As Global.System.Data.DataColumn
        
        Private column費用単価4 As Global.System.Data.DataColumn
        
        Private column負担限度額1 As Global.System.Data.DataColumn
        
        Private column負担限度額2 As Global.System.Data.DataColumn
        
        Private column負担限度額3 As Global.System.Data.DataColumn
        
        Private column負担限度額4 As Global.System.Data.DataColumn
        
        Private column日数1 As Global.System.Data.DataColumn
        
        Private column日数2 As Global.System.Data.DataColumn
        
        Private column日数3 As Global.System.Data.DataColumn
        
        Private column日数4 As Global.System.Data.DataColumn
        
        Private column費用額1 As Global.System.Data.DataColumn
        
        Private column費用額2 As Global.System.Data.DataColumn
        
        Private column費用額3 As Global.System.Data.DataColumn
        
        Private column費用額4 As Global.System.Data.DataColumn
        
        Private column保険分1 As Global.System.Data.DataColumn
        
        Private column保険分2 As Global.System.Data.DataColumn
        
        Private column保険分3 As Global.System.Data.DataColumn
        
        Private column保険分4 As Global.System.Data.DataColumn
        
        Private column公費日数11 As Global.System.Data.DataColumn
        
        Private column公費日数12 As Global.System.Data.DataColumn
        
        Private column公費日数13 As Global.System.Data.DataColumn
        
        Private column公費日数14 As Global.System.Data.DataColumn
        
        Private column公費日数21 As Global.System.Data.DataColumn
        
        Private column公費日数22 As Global.System.Data.DataColumn
        
        Private column公費日数23 As Global.System.Data.DataColumn
        
        Private column公費日数24 As Global.System.Data.DataColumn
        
        Private column公費日数31 As Global.System.Data.DataColumn
        
        Private column公費日数32 As Global.System.Data.DataColumn
        
        Private column公費日数33 As Global.System.Data.DataColumn
        
        Private column公費日数34 As Global.System.Data.DataColumn
        
        Private column公費分11 As Global.System.Data.DataColumn
        
        Private column公費分12 As Global.System.Data.DataColumn
        
        Private column公費分13 As Global.System.Data.DataColumn
        
        Private column公費分14 As Global.System.Data.DataColumn
        
        Private column公費分21 As Global.System.Data.DataColumn
        
        Private column公費分22 As Global.System.Data.DataColumn
        
        Private column公費分23 As Global.System.Data.DataColumn
        
        Private column公費分24 As Global.System.Data.DataColumn
        
        Private column公費分31 As Global.System.Data.DataColumn
        
        Private column公費分32 As Global.System.Data.DataColumn
        
        Private column公費分33 As Global.System.Data.DataColumn
        
        Private column公費分34 As Global.System.Data.DataColumn
        
        Private column利用者負担額1 As Global.System.Data.DataColumn
        
        Private column利用者負担額2 As Global.System.Data.DataColumn
        
        Private column利用者負担額3 As Global.System.Data.DataColumn
        
        Private column利用者負担額4 As Global.System.Data.DataColumn
        
        Private column費用額合計 As Global.System.Data.DataColumn
        
        Private column公費分合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        Private column保険分請求額 As Global.System.Data.DataColumn
        
        Private column公費分請求額 As Global.System.Data.DataColumn
        
        Private column公費分本人負担月額 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第五RowChanging As 様式第五RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第五RowChanged As 様式第五RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第五RowDeleting As 様式第五RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第五RowDeleted As 様式第五RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "様式第五"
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
        Public ReadOnly Property 居宅サービス計画Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所名称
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
        Public ReadOnly Property 短期入所実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所実日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費対象単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費対象単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 傷病名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column傷病名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 内容1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内容1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 内容2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内容2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 内容3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内容3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 内容4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内容4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 内容5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内容5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数2
            End Get
        End Property
        
    End Class
    
End Class
