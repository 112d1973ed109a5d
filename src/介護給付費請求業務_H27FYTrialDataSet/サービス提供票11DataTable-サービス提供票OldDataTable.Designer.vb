Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票11DataTable
        Inherits Global.System.Data.TypedTableBase(Of サービス提供票11Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票11RowChanging As サービス提供票11RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票11RowChanged As サービス提供票11RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票11RowDeleting As サービス提供票11RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票11RowDeleted As サービス提供票11RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New サービス提供票11Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(サービス提供票11Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent サービス提供票11RowChanged(Me, New サービス提供票11RowChangeEvent(CType(e.Row,サービス提供票11Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent サービス提供票11RowChanging(Me, New サービス提供票11RowChangeEvent(CType(e.Row,サービス提供票11Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent サービス提供票11RowDeleted(Me, New サービス提供票11RowChangeEvent(CType(e.Row,サービス提供票11Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent サービス提供票11RowDeleting(Me, New サービス提供票11RowChangeEvent(CType(e.Row,サービス提供票11Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeサービス提供票11Row(ByVal row As サービス提供票11Row)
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
            attribute2.FixedValue = "サービス提供票11DataTable"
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
    Partial Public Class サービス提供票OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of サービス提供票OldRow)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column認定 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column保険者名 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column公費負担者番号1 As Global.System.Data.DataColumn
        
        Private column公費負担者番号2 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column被保険者氏名 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column要介護状態区分 As Global.System.Data.DataColumn
        
        Private column変更後要介護状態区分 As Global.System.Data.DataColumn
        
        Private column変更日 As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業者事業所名 As Global.System.Data.DataColumn
        
        Private column担当者名 As Global.System.Data.DataColumn
        
        Private column作成年月日 As Global.System.Data.DataColumn
        
        Private column届出年月日 As Global.System.Data.DataColumn
        
        Private column区分支給限度基準額 As Global.System.Data.DataColumn
        
        Private column限度額適用期間開始 As Global.System.Data.DataColumn
        
        Private column限度額適用期間終了 As Global.System.Data.DataColumn
        
        Private column前月までの短期入所利用日数 As Global.System.Data.DataColumn
        
        Private column割引率 As Global.System.Data.DataColumn
        
        Private column割引適用後単位数 As Global.System.Data.DataColumn
        
        Private column給付 As Global.System.Data.DataColumn
        
        Private column訪問介護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column訪問看護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column訪問リハ種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column通所介護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column通所リハ種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護種類支給限度基準額 As Global.System.Data.DataColumn
        
        Private column訪問介護合計単位数 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護合計単位数 As Global.System.Data.DataColumn
        
        Private column訪問看護合計単位数 As Global.System.Data.DataColumn
        
        Private column訪問リハ合計単位数 As Global.System.Data.DataColumn
        
        Private column通所介護合計単位数 As Global.System.Data.DataColumn
        
        Private column通所リハ合計単位数 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与合計単位数 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護合計単位数 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護老健合計単位数 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護病院等合計単位数 As Global.System.Data.DataColumn
        
        Private column夜間対応型訪問介護合計単位数 As Global.System.Data.DataColumn
        
        Private column認知症対応型通所介護合計単位数 As Global.System.Data.DataColumn
        
        Private column訪問介護限度超過 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護限度超過 As Global.System.Data.DataColumn
        
        Private column訪問看護限度超過 As Global.System.Data.DataColumn
        
        Private column訪問リハ限度超過 As Global.System.Data.DataColumn
        
        Private column通所介護限度超過 As Global.System.Data.DataColumn
        
        Private column通所リハ限度超過 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与限度超過 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護限度超過 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護老健限度超過 As Global.System.Data.DataColumn
        
        Private column短期入所療養介護病院等限度超過 As Global.System.Data.DataColumn
        
        Private column種類支給限度基準超過合計 As Global.System.Data.DataColumn
        
        Private columnサービス単位 As Global.System.Data.DataColumn
        
        Private columnサービス単位計福祉用具 As Global.System.Data.DataColumn
        
        Private columnサービス単位計訪問介護 As Global.System.Data.DataColumn
        
        Private columnサービス単位計訪問入浴 As Global.System.Data.DataColumn
        
        Private columnサービス単位計訪問看護 As Global.System.Data.DataColumn
        
        Private columnサービス単位計訪問リハ As Global.System.Data.DataColumn
        
        Private columnサービス単位計通所介護 As Global.System.Data.DataColumn
        
        Private columnサービス単位計通所リハ As Global.System.Data.DataColumn
        
        Private columnサービス単位計短期入所 As Global.System.Data.DataColumn
        
        Private columnサービス単位計短期療養老健 As Global.System.Data.DataColumn
        
        Private columnサービス単位計短期療養病院等 As Global.System.Data.DataColumn
        
        Private columnサービス単位計夜間対応型訪問介護 As Global.System.Data.DataColumn
        
        Private columnサービス単位計認知症対応型通所介護 As Global.System.Data.DataColumn
        
        Private column種類限度超過 As Global.System.Data.DataColumn
        
        Private column種類限度内 As Global.System.Data.DataColumn
        
        Private column区分超過 As Global.System.Data.DataColumn
        
        Private column区分限度内 As Global.System.Data.DataColumn
        
        Private column単位数単価11 As Global.System.Data.DataColumn
        
        Private column単位数単価12 As Global.System.Data.DataColumn
        
        Private column単位数単価13 As Global.System.Data.DataColumn
        
        Private column単位数単価14 As Global.System.Data.DataColumn
        
        Private column単位数単価15 As Global.System.Data.DataColumn
        
        Private column単位数単価16 As Global.System.Data.DataColumn
        
        Private column単位数単価17 As Global.System.Data.DataColumn
        
        Private column単位数単価21 As Global.System.Data.DataColumn
        
        Private column単位数単価22 As Global.System.Data.DataColumn
        
        Private column単位数単価23 As Global.System.Data.DataColumn
        
        Private column単位数単価61 As Global.System.Data.DataColumn
        
        Private column単位数単価62 As Global.System.Data.DataColumn
        
        Private column単位数単価63 As Global.System.Data.DataColumn
        
        Private column単位数単価64 As Global.System.Data.DataColumn
        
        Private column単位数単価65 As Global.System.Data.DataColumn
        
        Private column単位数単価66 As Global.System.Data.DataColumn
        
        Private column単位数単価67 As Global.System.Data.DataColumn
        
        Private column単位数単価24 As Global.System.Data.DataColumn
        
        Private column単位数単価25 As Global.System.Data.DataColumn
        
        Private column単位数単価26 As Global.System.Data.DataColumn
        
        Private column単位数単価31 As Global.System.Data.DataColumn
        
        Private column単位数単価34 As Global.System.Data.DataColumn
        
        Private column単位数単価71 As Global.System.Data.DataColumn
        
        Private column単位数単価72 As Global.System.Data.DataColumn
        
        Private column単位数単価74 As Global.System.Data.DataColumn
        
        Private column単位数単価75 As Global.System.Data.DataColumn
        
        Private column費用総額 As Global.System.Data.DataColumn
        
        Private column保険給付額 As Global.System.Data.DataColumn
        
        Private column利用者負担保険対象 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費分 As Global.System.Data.DataColumn
        
        Private column利用者負担全額負担 As Global.System.Data.DataColumn
        
        Private columnサービス単位合計 As Global.System.Data.DataColumn
        
        Private column種類限度超過合計 As Global.System.Data.DataColumn
        
        Private column種類限度内合計 As Global.System.Data.DataColumn
        
        Private column区分超過合計 As Global.System.Data.DataColumn
        
        Private column区分限度内合計 As Global.System.Data.DataColumn
        
        Private column費用総額合計 As Global.System.Data.DataColumn
        
        Private column保険給付額合計 As Global.System.Data.DataColumn
        
        Private column利用者負担保険対象合計 As Global.System.Data.DataColumn
        
        Private column利用者負担全額負担合計 As Global.System.Data.DataColumn
        
        Private column公費タイトル1 As Global.System.Data.DataColumn
        
        Private column公費タイトル2 As Global.System.Data.DataColumn
        
        Private column公費額 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "サービス提供票Old"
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
        Public ReadOnly Property 認定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定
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
        Public ReadOnly Property 保険者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者名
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
        Public ReadOnly Property 公費負担者番号1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費負担者番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号2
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
        Public ReadOnly Property 被保険者氏名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者氏名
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
        Public ReadOnly Property 変更後要介護状態区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変更後要介護状態区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 変更日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変更日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援事業者事業所名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援事業者事業所名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 作成年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column作成年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 届出年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column届出年月日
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
        Public ReadOnly Property 限度額適用期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 前月までの短期入所利用日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column前月までの短期入所利用日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column割引率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 割引適用後単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column割引適用後単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護種類支給限度基準額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ合計単位数
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票OldRowChanging As サービス提供票OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票OldRowChanged As サービス提供票OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票OldRowDeleting As サービス提供票OldRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event サービス提供票OldRowDeleted As サービス提供票OldRowChangeEventHandler
        
    End Class
    
End Class
