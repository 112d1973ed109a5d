Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet

    Partial Class 人名簿DataTable

        Inherits Global.System.Data.TypedTableBase(Of 人名簿Row)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' Columns are added in a fixed order, and that order is the index order of
            ' ItemArray. Inserting or reordering a column shifts the position of every later
            ' value.
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column保険者名 = New Global.System.Data.DataColumn("保険者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者名)
            ' 被保険者番号 is stored as Double, so any value assigned must convert to a number.
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column氏名ID = New Global.System.Data.DataColumn("氏名ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名ID)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.columnよみ = New Global.System.Data.DataColumn("よみ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnよみ)
            Me.column電話番号 = New Global.System.Data.DataColumn("電話番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話番号)
            Me.column携帯電話番号 = New Global.System.Data.DataColumn("携帯電話番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column携帯電話番号)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号)
            Me.column都道府県 = New Global.System.Data.DataColumn("都道府県", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column都道府県)
            Me.column市区町村 = New Global.System.Data.DataColumn("市区町村", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column市区町村)
            Me.column地名 = New Global.System.Data.DataColumn("地名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地名)
            Me.column地番 = New Global.System.Data.DataColumn("地番", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地番)
            Me.column住所２ = New Global.System.Data.DataColumn("住所２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所２)
            ' 生年月日 is a String limited to 50 characters. Unlike the period columns, it is not
            ' checked as a date.
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column介護区分 = New Global.System.Data.DataColumn("介護区分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護区分)
            Me.column血液型 = New Global.System.Data.DataColumn("血液型", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column血液型)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了)
            Me.column受給開始日 = New Global.System.Data.DataColumn("受給開始日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給開始日)
            Me.column受給中止日 = New Global.System.Data.DataColumn("受給中止日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受給中止日)
            Me.column中止理由 = New Global.System.Data.DataColumn("中止理由", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column中止理由)
            ' 保険給付率 is a Single, so fractional rates are stored with single precision.
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column資格番号等 = New Global.System.Data.DataColumn("資格番号等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column資格番号等)
            Me.column居宅サービス計画作成依頼届出月日 = New Global.System.Data.DataColumn("居宅サービス計画作成依頼届出月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成依頼届出月日)
            Me.column低所得者対策 = New Global.System.Data.DataColumn("低所得者対策", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column低所得者対策)
            ' 前月までの短期入所利用日数 is an Integer, and it is null until set like the other non-key
            ' columns.
            Me.column前月までの短期入所利用日数 = New Global.System.Data.DataColumn("前月までの短期入所利用日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column前月までの短期入所利用日数)
            ' The final True makes 氏名ID the primary key. Adding a row with a duplicate 氏名ID
            ' throws ConstraintException, and leaving it null throws NoNullAllowedException.
            ' The constraint is built from column objects, so the column must already be in
            ' Columns.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column氏名ID}, True))
            ' Setting a string longer than MaxLength, here 50 characters, throws an exception.
            ' It is not silently truncated. The same limit applies to every string column
            ' below.
            Me.column保険者名.MaxLength = 50
            ' 氏名ID is the only column that rejects DBNull. Every other column accepts null.
            Me.column氏名ID.AllowDBNull = False
            Me.column氏名ID.Unique = True
            Me.column氏名.MaxLength = 50
            Me.columnよみ.MaxLength = 50
            Me.column電話番号.MaxLength = 50
            Me.column携帯電話番号.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column都道府県.MaxLength = 50
            Me.column市区町村.MaxLength = 50
            Me.column地名.MaxLength = 50
            Me.column地番.MaxLength = 50
            Me.column住所２.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column血液型.MaxLength = 50
            Me.column中止理由.MaxLength = 50
            Me.column資格番号等.MaxLength = 50
            Me.column低所得者対策.MaxLength = 50
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function New人名簿Row() As 人名簿Row
            ' The cast works because NewRowFromBuilder returns 人名簿Row. The new row stays
            ' detached until it is added to Rows.
            Return CType(Me.NewRow, 人名簿Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow builds every row through this method, so all rows in the table are typed
            ' rows.
            Return New 人名簿Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(人名簿Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs before the typed event is raised. The typed event fires
            ' only when a handler is attached, and e.Row is cast to 人名簿Row. The other three
            ' row events follow the same pattern.
            MyBase.OnRowChanged(e)
            If (Not (Me.人名簿RowChangedEvent) Is Nothing) Then
                RaiseEvent 人名簿RowChanged(Me, New 人名簿RowChangeEvent(CType(e.Row, 人名簿Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.人名簿RowChangingEvent) Is Nothing) Then
                RaiseEvent 人名簿RowChanging(Me, New 人名簿RowChangeEvent(CType(e.Row, 人名簿Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.人名簿RowDeletedEvent) Is Nothing) Then
                RaiseEvent 人名簿RowDeleted(Me, New 人名簿RowChangeEvent(CType(e.Row, 人名簿Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.人名簿RowDeletingEvent) Is Nothing) Then
                RaiseEvent 人名簿RowDeleting(Me, New 人名簿RowChangeEvent(CType(e.Row, 人名簿Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Remove人名簿Row(ByVal row As 人名簿Row)
            ' Rows.Remove detaches the row instead of marking it Deleted. No pending deletion
            ' remains for a later update to send.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As 介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet()
            ' The first wildcard allows any number of XML Schema elements, from zero up to
            ' Decimal.MaxValue, which stands for unbounded.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The diffgram wildcard keeps the default MaxOccurs and requires at least one
            ' occurrence, so a serialized table always carries diffgram content. Lax
            ' processing validates elements only when a matching schema is known.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The namespace and tableTypeName attributes are fixed values. A reader can match
            ' the XML to this DataSet's namespace and this table type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "人名簿DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema with the same target namespace may already be in the set. Each stored
            ' candidate is written out and compared byte by byte with this DataSet's schema.
            ' When the comparison reaches the end of s1, the table type is returned without
            ' adding dsSchema again. Otherwise the loop falls through and dsSchema is added
            ' below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext()
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for every candidate schema, so it is truncated first.
                        ' Otherwise bytes from a longer earlier candidate would remain and
                        ' change its length.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length are never compared byte by byte. A
                        ' length mismatch moves straight on to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' The loop stops at the end of s1 or at the first read where the
                            ' two bytes differ. Because ReadByte advances the position before
                            ' the compare, the position check below is the only signal the
                            ' caller gets.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed even when writing or enumerating a schema
                    ' throws, including the early Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' This is reached when no candidate matched, or when the namespace was not in the
            ' set at all.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class 性別DataTable

        Inherits Global.System.Data.TypedTableBase(Of 性別Row)

        Private column性別 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' BeginInit and EndInit bracket InitClass so that column setup finishes as one
            ' initialization.
            MyBase.New()
            Me.TableName = "性別"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' owning DataSet. Values that match stay inherited from the DataSet. table.DataSet
            ' must not be Nothing, or these comparisons throw.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are always copied from the source table.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Columns come from the serialized data rather than from InitClass. InitVars must
            ' run so that column性別 points at the deserialized column.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 性別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 性別Row
            Get
                ' An index outside 0 to Count - 1 throws from Rows.
                Return CType(Me.Rows(index), 性別Row)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event 性別RowChanging As 性別RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event 性別RowChanged As 性別RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event 性別RowDeleting As 性別RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event 性別RowDeleted As 性別RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub Add性別Row(ByVal row As 性別Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function Add性別Row(ByVal 性別 As String) As 性別Row
            Dim row性別Row As 性別Row = CType(Me.NewRow, 性別Row)
            ' The array is positional and matches the column order from InitClass. Passing
            ' Nothing for 性別 leaves the column at its default value. A value longer than 50
            ' characters throws.
            Dim columnValuesArray() As Object = New Object() {性別}
            row性別Row.ItemArray = columnValuesArray
            ' The row is added after its values are set, so the change events see the final
            ' values.
            Me.Rows.Add(row性別Row)
            Return row性別Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' After the base clone, InitVars binds column性別 to the clone's own 性別 column found
            ' by name. 性別Column then refers to the clone and not to this table.
            Dim cln As 性別DataTable = CType(MyBase.Clone, 性別DataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone builds the copy through this method, so a clone is a 性別DataTable
            ' and not a plain DataTable.
            Return New 性別DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' The lookup is by column name, so the field is Nothing if no 性別 column exists.
            ' Renaming the column in InitClass requires the same name here.
            Me.column性別 = MyBase.Columns("性別")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' 性別 is the only column, so it is index 0 of ItemArray. There is no unique or
            ' not-null constraint, so duplicate and null values are accepted.
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column性別.MaxLength = 50
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function New性別Row() As 性別Row
            ' The cast relies on NewRowFromBuilder below. The row stays detached until
            ' Add性別Row.
            Return CType(Me.NewRow, 性別Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 性別Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(性別Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first. The typed event is raised only when a handler is
            ' attached, with e.Row cast to 性別Row. The changing, deleting and deleted overrides
            ' follow the same pattern.
            MyBase.OnRowChanged(e)
            If (Not (Me.性別RowChangedEvent) Is Nothing) Then
                RaiseEvent 性別RowChanged(Me, New 性別RowChangeEvent(CType(e.Row, 性別Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.性別RowChangingEvent) Is Nothing) Then
                RaiseEvent 性別RowChanging(Me, New 性別RowChangeEvent(CType(e.Row, 性別Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.性別RowDeletedEvent) Is Nothing) Then
                RaiseEvent 性別RowDeleted(Me, New 性別RowChangeEvent(CType(e.Row, 性別Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.性別RowDeletingEvent) Is Nothing) Then
                RaiseEvent 性別RowDeleting(Me, New 性別RowChangeEvent(CType(e.Row, 性別Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Remove性別Row(ByVal row As 性別Row)
            ' Rows.Remove detaches the row rather than marking it Deleted, so no deletion
            ' stays pending for an update.
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
