Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護給付費請求書別紙情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護給付費請求書別紙情報Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書別紙情報RowChanged As 介護給付費請求書別紙情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書別紙情報RowDeleting As 介護給付費請求書別紙情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求書別紙情報RowDeleted As 介護給付費請求書別紙情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護給付費請求書別紙情報Row(ByVal row As 介護給付費請求書別紙情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護給付費請求書別紙情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 指定_基準該当等事業所区分コード As String,  _
                    ByVal 地域区分 As String,  _
                    ByVal サービス種類コード As String,  _
                    ByVal 施設等の区分コード As String,  _
                    ByVal 人員配置区分コード As String,  _
                    ByVal 特別地域加算の有無 As String,  _
                    ByVal 緊急時訪問看護加算の有無 As String,  _
                    ByVal 特別管理体制 As String,  _
                    ByVal 機能訓練体制の有無 As String,  _
                    ByVal 食事提供体制の有無 As String,  _
                    ByVal 入浴介助加算の有無 As String,  _
                    ByVal 特別入浴介助加算の有無 As String,  _
                    ByVal リハビリテーション体制の有無 As String,  _
                    ByVal 基準省令附則 As String,  _
                    ByVal 常勤専従医師配置の有無 As String,  _
                    ByVal 看護職員等勤務条件基準 As String,  _
                    ByVal 平成10年省令 As String,  _
                    ByVal 医師の配置 As String,  _
                    ByVal 精神科医師定期診療の有無 As String,  _
                    ByVal 夜間勤務条件 As String,  _
                    ByVal 認知症専門棟の有無 As String,  _
                    ByVal 食事管理の状況 As String,  _
                    ByVal 特別食提供の有無 As String,  _
                    ByVal 送迎体制 As String,  _
                    ByVal 職員の欠員の状況 As String,  _
                    ByVal 生活保護法による指定の有無 As String) As 介護給付費請求書別紙情報Row
            Dim row_介護給付費請求書別紙情報Row As 介護給付費請求書別紙情報Row = CType(Me.NewRow,介護給付費請求書別紙情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, サービス提供年月, 事業所番号, 指定_基準該当等事業所区分コード, 地域区分, サービス種類コード, 施設等の区分コード, 人員配置区分コード, 特別地域加算の有無, 緊急時訪問看護加算の有無, 特別管理体制, 機能訓練体制の有無, 食事提供体制の有無, 入浴介助加算の有無, 特別入浴介助加算の有無, リハビリテーション体制の有無, 基準省令附則, 常勤専従医師配置の有無, 看護職員等勤務条件基準, 平成10年省令, 医師の配置, 精神科医師定期診療の有無, 夜間勤務条件, 認知症専門棟の有無, 食事管理の状況, 特別食提供の有無, 送迎体制, 職員の欠員の状況, 生活保護法による指定の有無}
            row_介護給付費請求書別紙情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_介護給付費請求書別紙情報Row)
            Return row_介護給付費請求書別紙情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 介護給付費請求書別紙情報DataTable = CType(MyBase.Clone,介護給付費請求書別紙情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 介護給付費請求書別紙情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column指定_基準該当等事業所区分コード = MyBase.Columns("指定_基準該当等事業所区分コード")
            Me.column地域区分 = MyBase.Columns("地域区分")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
            Me.column施設等の区分コード = MyBase.Columns("施設等の区分コード")
            Me.column人員配置区分コード = MyBase.Columns("人員配置区分コード")
            Me.column特別地域加算の有無 = MyBase.Columns("特別地域加算の有無")
            Me.column緊急時訪問看護加算の有無 = MyBase.Columns("緊急時訪問看護加算の有無")
            Me.column特別管理体制 = MyBase.Columns("特別管理体制")
            Me.column機能訓練体制の有無 = MyBase.Columns("機能訓練体制の有無")
            Me.column食事提供体制の有無 = MyBase.Columns("食事提供体制の有無")
            Me.column入浴介助加算の有無 = MyBase.Columns("入浴介助加算の有無")
            Me.column特別入浴介助加算の有無 = MyBase.Columns("特別入浴介助加算の有無")
            Me.columnリハビリテーション体制の有無 = MyBase.Columns("リハビリテーション体制の有無")
            Me.column基準省令附則 = MyBase.Columns("基準省令附則")
            Me.column常勤専従医師配置の有無 = MyBase.Columns("常勤専従医師配置の有無")
            Me.column看護職員等勤務条件基準 = MyBase.Columns("看護職員等勤務条件基準")
            Me.column平成10年省令 = MyBase.Columns("平成10年省令")
            Me.column医師の配置 = MyBase.Columns("医師の配置")
            Me.column精神科医師定期診療の有無 = MyBase.Columns("精神科医師定期診療の有無")
            Me.column夜間勤務条件 = MyBase.Columns("夜間勤務条件")
            Me.column認知症専門棟の有無 = MyBase.Columns("認知症専門棟の有無")
            Me.column食事管理の状況 = MyBase.Columns("食事管理の状況")
            Me.column特別食提供の有無 = MyBase.Columns("特別食提供の有無")
            Me.column送迎体制 = MyBase.Columns("送迎体制")
            Me.column職員の欠員の状況 = MyBase.Columns("職員の欠員の状況")
            Me.column生活保護法による指定の有無 = MyBase.Columns("生活保護法による指定の有無")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column指定_基準該当等事業所区分コード = New Global.System.Data.DataColumn("指定_基準該当等事業所区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column指定_基準該当等事業所区分コード)
            Me.column地域区分 = New Global.System.Data.DataColumn("地域区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地域区分)
            Me.columnサービス種類コード = New Global.System.Data.DataColumn("サービス種類コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類コード)
            Me.column施設等の区分コード = New Global.System.Data.DataColumn("施設等の区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column施設等の区分コード)
            Me.column人員配置区分コード = New Global.System.Data.DataColumn("人員配置区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column人員配置区分コード)
            Me.column特別地域加算の有無 = New Global.System.Data.DataColumn("特別地域加算の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別地域加算の有無)
            Me.column緊急時訪問看護加算の有無 = New Global.System.Data.DataColumn("緊急時訪問看護加算の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時訪問看護加算の有無)
            Me.column特別管理体制 = New Global.System.Data.DataColumn("特別管理体制", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別管理体制)
            Me.column機能訓練体制の有無 = New Global.System.Data.DataColumn("機能訓練体制の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column機能訓練体制の有無)
            Me.column食事提供体制の有無 = New Global.System.Data.DataColumn("食事提供体制の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column食事提供体制の有無)
            Me.column入浴介助加算の有無 = New Global.System.Data.DataColumn("入浴介助加算の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入浴介助加算の有無)
            Me.column特別入浴介助加算の有無 = New Global.System.Data.DataColumn("特別入浴介助加算の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別入浴介助加算の有無)
            Me.columnリハビリテーション体制の有無 = New Global.System.Data.DataColumn("リハビリテーション体制の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリハビリテーション体制の有無)
            Me.column基準省令附則 = New Global.System.Data.DataColumn("基準省令附則", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column基準省令附則)
            Me.column常勤専従医師配置の有無 = New Global.System.Data.DataColumn("常勤専従医師配置の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column常勤専従医師配置の有無)
            Me.column看護職員等勤務条件基準 = New Global.System.Data.DataColumn("看護職員等勤務条件基準", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column看護職員等勤務条件基準)
            Me.column平成10年省令 = New Global.System.Data.DataColumn("平成10年省令", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column平成10年省令)
            Me.column医師の配置 = New Global.System.Data.DataColumn("医師の配置", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column医師の配置)
            Me.column精神科医師定期診療の有無 = New Global.System.Data.DataColumn("精神科医師定期診療の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column精神科医師定期診療の有無)
            Me.column夜間勤務条件 = New Global.System.Data.DataColumn("夜間勤務条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column夜間勤務条件)
            Me.column認知症専門棟の有無 = New Global.System.Data.DataColumn("認知症専門棟の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症専門棟の有無)
            Me.column食事管理の状況 = New Global.System.Data.DataColumn("食事管理の状況", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column食事管理の状況)
            Me.column特別食提供の有無 = New Global.System.Data.DataColumn("特別食提供の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別食提供の有無)
            Me.column送迎体制 = New Global.System.Data.DataColumn("送迎体制", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送迎体制)
            Me.column職員の欠員の状況 = New Global.System.Data.DataColumn("職員の欠員の状況", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column職員の欠員の状況)
            Me.column生活保護法による指定の有無 = New Global.System.Data.DataColumn("生活保護法による指定の有無", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生活保護法による指定の有無)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column指定_基準該当等事業所区分コード.MaxLength = 1
            Me.column地域区分.MaxLength = 1
            Me.columnサービス種類コード.MaxLength = 2
            Me.column施設等の区分コード.MaxLength = 1
            Me.column人員配置区分コード.MaxLength = 1
            Me.column特別地域加算の有無.MaxLength = 1
            Me.column緊急時訪問看護加算の有無.MaxLength = 1
            Me.column特別管理体制.MaxLength = 1
            Me.column機能訓練体制の有無.MaxLength = 1
            Me.column食事提供体制の有無.MaxLength = 1
            Me.column入浴介助加算の有無.MaxLength = 1
            Me.column特別入浴介助加算の有無.MaxLength = 1
            Me.columnリハビリテーション体制の有無.MaxLength = 1
            Me.column基準省令附則.MaxLength = 1
            Me.column常勤専従医師配置の有無.MaxLength = 1
            Me.column看護職員等勤務条件基準.MaxLength = 1
            Me.column平成10年省令.MaxLength = 1
            Me.column医師の配置.MaxLength = 1
            Me.column精神科医師定期診療の有無.MaxLength = 1
            Me.column夜間勤務条件.MaxLength = 1
            Me.column認知症専門棟の有無.MaxLength = 1
            Me.column食事管理の状況.MaxLength = 1
            Me.column特別食提供の有無.MaxLength = 1
            Me.column送迎体制.MaxLength = 1
            Me.column職員の欠員の状況.MaxLength = 1
            Me.column生活保護法による指定の有無.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護給付費請求書別紙情報Row() As 介護給付費請求書別紙情報Row
            Return CType(Me.NewRow,介護給付費請求書別紙情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 介護給付費請求書別紙情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護給付費請求書別紙情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 介護給付費請求書別紙情報RowChanged(Me, New 介護給付費請求書別紙情報RowChangeEvent(CType(e.Row,介護給付費請求書別紙情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 介護給付費請求書別紙情報RowChanging(Me, New 介護給付費請求書別紙情報RowChangeEvent(CType(e.Row,介護給付費請求書別紙情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護給付費請求書別紙情報RowDeleted(Me, New 介護給付費請求書別紙情報RowChangeEvent(CType(e.Row,介護給付費請求書別紙情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護給付費請求書別紙情報RowDeleting(Me, New 介護給付費請求書別紙情報RowChangeEvent(CType(e.Row,介護給付費請求書別紙情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護給付費請求書別紙情報Row(ByVal row As 介護給付費請求書別紙情報Row)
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
            attribute2.FixedValue = "介護給付費請求書別紙情報DataTable"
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
    Partial Public Class 介護給付費請求明細書情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護給付費請求明細書情報Row)
        
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private _column指定_基準該当事業所区分コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column証記載保険者番号 As Global.System.Data.DataColumn
        
        Private column単位数単価 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private column公費負担者番号 As Global.System.Data.DataColumn
        
        Private column公費受給者番号 As Global.System.Data.DataColumn
        
        Private column被保険者生年月日 As Global.System.Data.DataColumn
        
        Private column性別コード As Global.System.Data.DataColumn
        
        Private column要介護状態区分コード As Global.System.Data.DataColumn
        
        Private _column認定有効期間_開始_ As Global.System.Data.DataColumn
        
        Private _column認定有効期間_終了_ As Global.System.Data.DataColumn
        
        Private column居宅サービス計画作成依頼届出年月日 As Global.System.Data.DataColumn
        
        Private columnサービス計画費明細行番号 As Global.System.Data.DataColumn
        
        Private columnサービスコード As Global.System.Data.DataColumn
        
        Private column単位数 As Global.System.Data.DataColumn
        
        Private column回数 As Global.System.Data.DataColumn
        
        Private columnサービス単位数 As Global.System.Data.DataColumn
        
        Private columnサービス単位数合計 As Global.System.Data.DataColumn
        
        Private column請求金額 As Global.System.Data.DataColumn
        
        Private column担当介護支援専門員番号 As Global.System.Data.DataColumn
        
        Private column摘要 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "介護給付費請求明細書情報"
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
        
    End Class
    
End Class
