Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第十DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第十Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第十RowChanging As 様式第十RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第十RowChanged As 様式第十RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第十RowDeleting As 様式第十RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第十RowDeleted As 様式第十RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第十Row() As 様式第十Row
            Return CType(Me.NewRow,様式第十Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第十Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第十Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.様式第十RowChangedEvent) Is Nothing) Then
                RaiseEvent 様式第十RowChanged(Me, New 様式第十RowChangeEvent(CType(e.Row,様式第十Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.様式第十RowChangingEvent) Is Nothing) Then
                RaiseEvent 様式第十RowChanging(Me, New 様式第十RowChangeEvent(CType(e.Row,様式第十Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.様式第十RowDeletedEvent) Is Nothing) Then
                RaiseEvent 様式第十RowDeleted(Me, New 様式第十RowChangeEvent(CType(e.Row,様式第十Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.様式第十RowDeletingEvent) Is Nothing) Then
                RaiseEvent 様式第十RowDeleting(Me, New 様式第十RowChangeEvent(CType(e.Row,様式第十Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第十Row(ByVal row As 様式第十Row)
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
            attribute2.FixedValue = "様式第十DataTable"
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
    Partial Public Class 様式第二DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第二Row)
        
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
        
        Private column居宅サービス計画 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所名称 As Global.System.Data.DataColumn
        
        Private column受給開始日 As Global.System.Data.DataColumn
        
        Private column受給中止日 As Global.System.Data.DataColumn
        
        Private column中止理由 As Global.System.Data.DataColumn
        
        Private columnサービス種類1 As Global.System.Data.DataColumn
        
        Private columnサービス種類2 As Global.System.Data.DataColumn
        
        Private columnサービス種類3 As Global.System.Data.DataColumn
        
        Private columnサービス種類4 As Global.System.Data.DataColumn
        
        Private column名称1 As Global.System.Data.DataColumn
        
        Private column名称2 As Global.System.Data.DataColumn
        
        Private column名称3 As Global.System.Data.DataColumn
        
        Private column名称4 As Global.System.Data.DataColumn
        
        Private columnサービス実日数1 As Global.System.Data.DataColumn
        
        Private columnサービス実日数2 As Global.System.Data.DataColumn
        
        Private columnサービス実日数3 As Global.System.Data.DataColumn
        
        Private columnサービス実日数4 As Global.System.Data.DataColumn
        
        Private column計画単位数1 As Global.System.Data.DataColumn
        
        Private column計画単位数2 As Global.System.Data.DataColumn
        
        Private column計画単位数3 As Global.System.Data.DataColumn
        
        Private column計画単位数4 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数1 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数2 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数3 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数4 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数1 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数2 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数3 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数4 As Global.System.Data.DataColumn
        
        Private column給付単位数1 As Global.System.Data.DataColumn
        
        Private column給付単位数2 As Global.System.Data.DataColumn
        
        Private column給付単位数3 As Global.System.Data.DataColumn
        
        Private column給付単位数4 As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        Private column公費1日数の割合 As Global.System.Data.DataColumn
        
        Private column公費2日数の割合 As Global.System.Data.DataColumn
        
        Private column公費3日数の割合 As Global.System.Data.DataColumn
        
        Private column公費分単位数11 As Global.System.Data.DataColumn
        
        Private column公費分単位数12 As Global.System.Data.DataColumn
        
        Private column公費分単位数13 As Global.System.Data.DataColumn
        
        Private column公費分単位数14 As Global.System.Data.DataColumn
        
        Private column公費分単位数21 As Global.System.Data.DataColumn
        
        Private column公費分単位数22 As Global.System.Data.DataColumn
        
        Private column公費分単位数23 As Global.System.Data.DataColumn
        
        Private column公費分単位数24 As Global.System.Data.DataColumn
        
        Private column公費分単位数31 As Global.System.Data.DataColumn
        
        Private column公費分単位数32 As Global.System.Data.DataColumn
        
        Private column公費分単位数33 As Global.System.Data.DataColumn
        
        Private column公費分単位数34 As Global.System.Data.DataColumn
        
        Private column単位数単価1 As Global.System.Data.DataColumn
        
        Private column単位数単価2 As Global.System.Data.DataColumn
        
        Private column単位数単価3 As Global.System.Data.DataColumn
        
        Private column単位数単価4 As Global.System.Data.DataColumn
        
        Private column保険請求額1 As Global.System.Data.DataColumn
        
        Private column保険請求額2 As Global.System.Data.DataColumn
        
        Private column保険請求額3 As Global.System.Data.DataColumn
        
        Private column保険請求額4 As Global.System.Data.DataColumn
        
        Private column利用者負担額1 As Global.System.Data.DataColumn
        
        Private column利用者負担額2 As Global.System.Data.DataColumn
        
        Private column利用者負担額3 As Global.System.Data.DataColumn
        
        Private column利用者負担額4 As Global.System.Data.DataColumn
        
        Private column公費請求額11 As Global.System.Data.DataColumn
        
        Private column公費請求額12 As Global.System.Data.DataColumn
        
        Private column公費請求額13 As Global.System.Data.DataColumn
        
        Private column公費請求額14 As Global.System.Data.DataColumn
        
        Private column公費請求額21 As Global.System.Data.DataColumn
        
        Private column公費請求額22 As Global.System.Data.DataColumn
        
        Private column公費請求額23 As Global.System.Data.DataColumn
        
        Private column公費請求額24 As Global.System.Data.DataColumn
        
        Private column公費請求額31 As Global.System.Data.DataColumn
        
        Private column公費請求額32 As Global.System.Data.DataColumn
        
        Private column公費請求額33 As Global.System.Data.DataColumn
        
        Private column公費請求額34 As Global.System.Data.DataColumn
        
        Private column公費分本人負担11 As Global.System.Data.DataColumn
        
        Private column公費分本人負担12 As Global.System.Data.DataColumn
        
        Private column公費分本人負担13 As Global.System.Data.DataColumn
        
        Private column公費分本人負担14 As Global.System.Data.DataColumn
        
        Private column公費分本人負担21 As Global.System.Data.DataColumn
        
        Private column公費分本人負担22 As Global.System.Data.DataColumn
        
        Private column公費分本人負担23 As Global.System.Data.DataColumn
        
        Private column公費分本人負担24 As Global.System.Data.DataColumn
        
        Private column公費分本人負担31 As Global.System.Data.DataColumn
        
        Private column公費分本人負担32 As Global.System.Data.DataColumn
        
        Private column公費分本人負担33 As Global.System.Data.DataColumn
        
        Private column公費分本人負担34 As Global.System.Data.DataColumn
        
        Private column保険請求額合計 As Global.System.Data.DataColumn
        
        Private column利用者負担額合計 As Global.System.Data.DataColumn
        
        Private column公費請求額合計 As Global.System.Data.DataColumn
        
        Private column公費分本人負担合計 As Global.System.Data.DataColumn
        
        Private column軽減率 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額11 As Global.System.Data.DataColumn
        
        Private column軽減額11 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額11 As Global.System.Data.DataColumn
        
        Private column備考11 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額15 As Global.System.Data.DataColumn
        
        Private column軽減額15 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額15 As Global.System.Data.DataColumn
        
        Private column備考15 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額71 As Global.System.Data.DataColumn
        
        Private column軽減額71 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額71 As Global.System.Data.DataColumn
        
        Private column備考71 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額72 As Global.System.Data.DataColumn
        
        Private column軽減額72 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額72 As Global.System.Data.DataColumn
        
        Private column備考72 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額73 As Global.System.Data.DataColumn
        
        Private column軽減額73 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額73 As Global.System.Data.DataColumn
        
        Private column備考73 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額61 As Global.System.Data.DataColumn
        
        Private column軽減額61 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額61 As Global.System.Data.DataColumn
        
        Private column備考61 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額65 As Global.System.Data.DataColumn
        
        Private column軽減額65 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額65 As Global.System.Data.DataColumn
        
        Private column備考65 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額74 As Global.System.Data.DataColumn
        
        Private column軽減額74 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額74 As Global.System.Data.DataColumn
        
        Private column備考74 As Global.System.Data.DataColumn
        
        Private column受領すべき利用者負担の総額75 As Global.System.Data.DataColumn
        
        Private column軽減額75 As Global.System.Data.DataColumn
        
        Private column軽減後利用者負担額75 As Global.System.Data.DataColumn
        
        Private column備考75 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第二RowChanging As 様式第二RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第二RowChanged As 様式第二RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第二RowDeleting As 様式第二RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第二RowDeleted As 様式第二RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "様式第二"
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
        Public ReadOnly Property 受給開始日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受給開始日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受給中止日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受給中止日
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
        Public ReadOnly Property サービス種類1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 名称1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称1
            End Get
        End Property
        
    End Class
    
End Class
