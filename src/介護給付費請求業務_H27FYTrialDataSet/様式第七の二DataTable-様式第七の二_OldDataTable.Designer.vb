Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七の二DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七の二Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第七の二Row
            Get
                Return CType(Me.Rows(index),様式第七の二Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第七の二Row(ByVal row As 様式第七の二Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第七の二Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険者番号 As Integer,  _
                    ByVal 居宅介護支援事業者事業所番号 As String,  _
                    ByVal 居宅介護支援事業者事業所名称 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 所在地 As String,  _
                    ByVal 連絡先 As String,  _
                    ByVal 単位数単価 As Single,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 公費受給者番号 As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 要介護状態区分 As String,  _
                    ByVal フリガナ As String,  _
                    ByVal 氏名 As String,  _
                    ByVal 性別 As String,  _
                    ByVal 認定有効期間開始 As String,  _
                    ByVal 認定有効期間終了 As String,  _
                    ByVal 担当介護支援専門員番号 As String,  _
                    ByVal 居宅サービス計画届出年月日 As String,  _
                    ByVal サービス内容 As String,  _
                    ByVal サービスコード As String,  _
                    ByVal 単位数 As Integer,  _
                    ByVal 回数 As Integer,  _
                    ByVal サービス単位数 As Integer,  _
                    ByVal 摘要 As String,  _
                    ByVal サービス単位数合計 As Integer,  _
                    ByVal 請求額合計 As Integer,  _
                    ByVal 給付 As Integer) As 様式第七の二Row
            Dim row様式第七の二Row As 様式第七の二Row = CType(Me.NewRow,様式第七の二Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費2負担者番号, 公費3負担者番号, 実施年月, 保険者番号, 居宅介護支援事業者事業所番号, 居宅介護支援事業者事業所名称, 郵便番号, 所在地, 連絡先, 単位数単価, 被保険者番号, 公費受給者番号, 生年月日, 要介護状態区分, フリガナ, 氏名, 性別, 認定有効期間開始, 認定有効期間終了, 担当介護支援専門員番号, 居宅サービス計画届出年月日, サービス内容, サービスコード, 単位数, 回数, サービス単位数, 摘要, サービス単位数合計, 請求額合計, 給付}
            row様式第七の二Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第七の二Row)
            Return row様式第七の二Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第七の二DataTable = CType(MyBase.Clone,様式第七の二DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第七の二DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column居宅介護支援事業者事業所番号 = MyBase.Columns("居宅介護支援事業者事業所番号")
            Me.column居宅介護支援事業者事業所名称 = MyBase.Columns("居宅介護支援事業者事業所名称")
            Me.column郵便番号 = MyBase.Columns("郵便番号")
            Me.column所在地 = MyBase.Columns("所在地")
            Me.column連絡先 = MyBase.Columns("連絡先")
            Me.column単位数単価 = MyBase.Columns("単位数単価")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column公費受給者番号 = MyBase.Columns("公費受給者番号")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column要介護状態区分 = MyBase.Columns("要介護状態区分")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column性別 = MyBase.Columns("性別")
            Me.column認定有効期間開始 = MyBase.Columns("認定有効期間開始")
            Me.column認定有効期間終了 = MyBase.Columns("認定有効期間終了")
            Me.column担当介護支援専門員番号 = MyBase.Columns("担当介護支援専門員番号")
            Me.column居宅サービス計画届出年月日 = MyBase.Columns("居宅サービス計画届出年月日")
            Me.columnサービス内容 = MyBase.Columns("サービス内容")
            Me.columnサービスコード = MyBase.Columns("サービスコード")
            Me.column単位数 = MyBase.Columns("単位数")
            Me.column回数 = MyBase.Columns("回数")
            Me.columnサービス単位数 = MyBase.Columns("サービス単位数")
            Me.column摘要 = MyBase.Columns("摘要")
            Me.columnサービス単位数合計 = MyBase.Columns("サービス単位数合計")
            Me.column請求額合計 = MyBase.Columns("請求額合計")
            Me.column給付 = MyBase.Columns("給付")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column居宅介護支援事業者事業所番号 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業者事業所番号)
            Me.column居宅介護支援事業者事業所名称 = New Global.System.Data.DataColumn("居宅介護支援事業者事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援事業者事業所名称)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号)
            Me.column所在地 = New Global.System.Data.DataColumn("所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所在地)
            Me.column連絡先 = New Global.System.Data.DataColumn("連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column連絡先)
            Me.column単位数単価 = New Global.System.Data.DataColumn("単位数単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column要介護状態区分 = New Global.System.Data.DataColumn("要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了)
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号)
            Me.column居宅サービス計画届出年月日 = New Global.System.Data.DataColumn("居宅サービス計画届出年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画届出年月日)
            Me.columnサービス内容 = New Global.System.Data.DataColumn("サービス内容", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス内容)
            Me.columnサービスコード = New Global.System.Data.DataColumn("サービスコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード)
            Me.column単位数 = New Global.System.Data.DataColumn("単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数)
            Me.column回数 = New Global.System.Data.DataColumn("回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column回数)
            Me.columnサービス単位数 = New Global.System.Data.DataColumn("サービス単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数)
            Me.column摘要 = New Global.System.Data.DataColumn("摘要", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要)
            Me.columnサービス単位数合計 = New Global.System.Data.DataColumn("サービス単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数合計)
            Me.column請求額合計 = New Global.System.Data.DataColumn("請求額合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額合計)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column実施年月.MaxLength = 50
            Me.column居宅介護支援事業者事業所番号.MaxLength = 50
            Me.column居宅介護支援事業者事業所名称.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column所在地.MaxLength = 50
            Me.column連絡先.MaxLength = 50
            Me.column被保険者番号.MaxLength = 50
            Me.column公費受給者番号.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column要介護状態区分.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column認定有効期間開始.MaxLength = 50
            Me.column認定有効期間終了.MaxLength = 50
            Me.column担当介護支援専門員番号.MaxLength = 50
            Me.column居宅サービス計画届出年月日.MaxLength = 50
            Me.columnサービス内容.MaxLength = 255
            Me.columnサービスコード.MaxLength = 50
            Me.column摘要.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第七の二Row() As 様式第七の二Row
            Return CType(Me.NewRow,様式第七の二Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第七の二Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第七の二Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.様式第七の二RowChangedEvent) Is Nothing) Then
                RaiseEvent 様式第七の二RowChanged(Me, New 様式第七の二RowChangeEvent(CType(e.Row,様式第七の二Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.様式第七の二RowChangingEvent) Is Nothing) Then
                RaiseEvent 様式第七の二RowChanging(Me, New 様式第七の二RowChangeEvent(CType(e.Row,様式第七の二Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.様式第七の二RowDeletedEvent) Is Nothing) Then
                RaiseEvent 様式第七の二RowDeleted(Me, New 様式第七の二RowChangeEvent(CType(e.Row,様式第七の二Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.様式第七の二RowDeletingEvent) Is Nothing) Then
                RaiseEvent 様式第七の二RowDeleting(Me, New 様式第七の二RowChangeEvent(CType(e.Row,様式第七の二Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove様式第七の二Row(ByVal row As 様式第七の二Row)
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
            attribute2.FixedValue = "様式第七の二DataTable"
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
    Partial Public Class 様式第七の二_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七の二_OldRow)
        
        Private column整理番号 As Global.System.Data.DataColumn
        
        Private column公費負担者番号 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅介護支援事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column郵便番号 As Global.System.Data.DataColumn
        
        Private column所在地 As Global.System.Data.DataColumn
        
        Private column連絡先 As Global.System.Data.DataColumn
        
        Private column単位数単価 As Global.System.Data.DataColumn
        
        Private column公費受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号1 As Global.System.Data.DataColumn
        
        Private column被保険者番号2 As Global.System.Data.DataColumn
        
        Private column被保険者番号3 As Global.System.Data.DataColumn
        
        Private column被保険者番号4 As Global.System.Data.DataColumn
        
        Private column被保険者番号5 As Global.System.Data.DataColumn
        
        Private column公費受給者番号1 As Global.System.Data.DataColumn
        
        Private column公費受給者番号2 As Global.System.Data.DataColumn
        
        Private column公費受給者番号3 As Global.System.Data.DataColumn
        
        Private column公費受給者番号4 As Global.System.Data.DataColumn
        
        Private column公費受給者番号5 As Global.System.Data.DataColumn
        
        Private column生年月日1 As Global.System.Data.DataColumn
        
        Private column生年月日2 As Global.System.Data.DataColumn
        
        Private column生年月日3 As Global.System.Data.DataColumn
        
        Private column生年月日4 As Global.System.Data.DataColumn
        
        Private column生年月日5 As Global.System.Data.DataColumn
        
        Private column要介護状態区分1 As Global.System.Data.DataColumn
        
        Private column要介護状態区分2 As Global.System.Data.DataColumn
        
        Private column要介護状態区分3 As Global.System.Data.DataColumn
        
        Private column要介護状態区分4 As Global.System.Data.DataColumn
        
        Private column要介護状態区分5 As Global.System.Data.DataColumn
        
        Private columnフリガナ1 As Global.System.Data.DataColumn
        
        Private column氏名1 As Global.System.Data.DataColumn
        
        Private columnフリガナ2 As Global.System.Data.DataColumn
        
        Private column氏名2 As Global.System.Data.DataColumn
        
        Private columnフリガナ3 As Global.System.Data.DataColumn
        
        Private column氏名3 As Global.System.Data.DataColumn
        
        Private columnフリガナ4 As Global.System.Data.DataColumn
        
        Private column氏名4 As Global.System.Data.DataColumn
        
        Private columnフリガナ5 As Global.System.Data.DataColumn
        
        Private column氏名5 As Global.System.Data.DataColumn
        
        Private column性別1 As Global.System.Data.DataColumn
        
        Private column性別2 As Global.System.Data.DataColumn
        
        Private column性別3 As Global.System.Data.DataColumn
        
        Private column性別4 As Global.System.Data.DataColumn
        
        Private column性別5 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始1 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了1 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始2 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了2 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始3 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了3 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始4 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了4 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始5 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了5 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号1 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号2 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号3 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号4 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号5 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日1 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日2 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日3 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日4 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画届出年月日5 As Global.System.Data.DataColumn
        
        Private columnサービスコード1 As Global.System.Data.DataColumn
        
        Private columnサービスコード2 As Global.System.Data.DataColumn
        
        Private columnサービスコード3 As Global.System.Data.DataColumn
        
        Private columnサービスコード4 As Global.System.Data.DataColumn
        
        Private columnサービスコード5 As Global.System.Data.DataColumn
        
        Private column単位数1 As Global.System.Data.DataColumn
        
        Private column単位数2 As Global.System.Data.DataColumn
        
        Private column単位数3 As Global.System.Data.DataColumn
        
        Private column単位数4 As Global.System.Data.DataColumn
        
        Private column単位数5 As Global.System.Data.DataColumn
        
        Private column請求金額1 As Global.System.Data.DataColumn
        
        Private column請求金額2 As Global.System.Data.DataColumn
        
        Private column請求金額3 As Global.System.Data.DataColumn
        
        Private column請求金額4 As Global.System.Data.DataColumn
        
        Private column請求金額5 As Global.System.Data.DataColumn
        
        Private column摘要1 As Global.System.Data.DataColumn
        
        Private column摘要2 As Global.System.Data.DataColumn
        
        Private column摘要3 As Global.System.Data.DataColumn
        
        Private column摘要4 As Global.System.Data.DataColumn
        
        Private column摘要5 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号 As Global.System.Data.DataColumn
        
    End Class
    
End Class
