' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報,
' in the style of the generated TableAdapter pieces beside this file.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first use by the Adapter property. Code in this class reads it through that
        ''' property, because the field stays Nothing until something asks for the adapter.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by the select and insert commands. It is filled either lazily from the
        ''' application setting by the Connection getter or explicitly through the Connection
        ''' setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Read only by Fill to decide whether the target table is emptied first. The constructor
        ''' starts it at True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' With True, each Fill replaces the table's contents. Callers that want to pile rows
            ' from several fills into one table set it to False after construction.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation: the first access runs InitAdapter, which itself reads Connection.
                ' Asking for the adapter can therefore also create the connection object, though
                ' neither step opens it.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The first read builds the connection from the stored setting. The connection is
                ' left closed; the adapter opens and closes it around Fill and Update.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is touched, so if the adapter does not exist
                ' yet, InitAdapter picks up this value instead of building a connection from the
                ' settings. The two assignments below then rebind the commands of an adapter that
                ' already existed. Passing Nothing clears the field, so the next read of
                ' Connection builds a fresh settings-based connection, while the commands keep
                ' Nothing until another assignment.
                Me._connection = value
                ' InitAdapter builds only a select and an insert command, so these are the only
                ' two commands that need the new connection.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Only SelectCommand and InsertCommand are set on the new adapter; its UpdateCommand
            ' and DeleteCommand stay Nothing, which limits what the Update overloads below can
            ' write.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The query reads ID followed by the same columns, in the same order, that the INSERT
            ' below writes. It has no WHERE clause, so Fill loads every row of the table. The one
            ' name containing the middle dot is bracketed so the provider reads it as a single
            ' identifier.
            Me._adapter.SelectCommand.CommandText = "SELECT ID, 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険所番号, 被保険者番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2"& _ 
                "受給者番号, 公費3負担者番号, 公費3受給者番号, 生年月日, 性別コード, 要介護状態区分コード, 級措置入所者特例コード, 認定有効期間_開始, 認定有効期間_終了, 居宅サービス計画作成区分コ"& _ 
                "ード, 居宅サービス計画事業所番号_居宅介護支援事業所, 開始年月日, 中止年月日, [中止理由・入所前の状況コード], 入所_院年月日, 退所_院年月日, 入所_院実日数, 外泊日数, 退所_院後の"& _ 
                "状態コード, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 合計情報事業サービス単位数, 合計情報事業請求額, 合計情報事業利用者負担額, 合計情報事業緊急時施設療養費請求額, 合計情"& _ 
                "報事業特定診療費請求額, 合計情報事業特定入所者介護サービス費等請求額, 合計情報公費1サービス単位数, 合計情報公費1請求額, 合計情報公費1本人負担額, 合計情報公費1緊急時施設療養費請求額, 合"& _ 
                "計情報公費1特定診療費請求額, 合計情報公費1特定入所者介護サービス費等請求額, 合計情報公費2サービス単位数, 合計情報公費2請求額, 合計情報公費2本人負担額, 合計情報公費2緊急時施設療養費請求"& _ 
                "額, 合計情報公費2特定診療費請求額, 合計情報公費2特定入所者介護サービス費等請求額, 合計情報公費3サービス単位数, 合計情報公費3請求額, 合計情報公費3本人負担額, 合計情報公費3緊急時施設療"& _ 
                "養費請求額, 合計情報公費3特定診療費請求額, 合計情報公費3特定入所者介護サービス費等請求額 FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' ID is read by the SELECT but left out of this column list and out of the parameters.
            ' The ? markers carry no names, so OleDb binds parameters purely by position: the
            ' first ? receives the first parameter added below (交換情報識別番号), the second ? receives
            ' レコード種別コード, and so on. Adding, removing or reordering a column means changing this
            ' list and the Parameters.Add sequence together.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報` (`交換情報識別番号`, `レコード種別コード`, `サービス提供年月`, `事業所番号`, `証記載保険"& _ 
                "所番号`, `被保険者番号`, `公費1負担者番号`, `公費1受給者番号`, `公費2負担者番号`, `公費2受給者番号`, `公費3負担者番号`, `公費3受給者番号`, `生年月日`, `性別コ"& _ 
                "ード`, `要介護状態区分コード`, `級措置入所者特例コード`, `認定有効期間_開始`, `認定有効期間_終了`, `居宅サービス計画作成区分コード`, `居宅サービス計画事業所番号_居宅介護支援"& _ 
                "事業所`, `開始年月日`, `中止年月日`, `中止理由・入所前の状況コード`, `入所_院年月日`, `退所_院年月日`, `入所_院実日数`, `外泊日数`, `退所_院後の状態コード`, `保"& _ 
                "険給付率`, `公費1給付率`, `公費2給付率`, `公費3給付率`, `合計情報事業サービス単位数`, `合計情報事業請求額`, `合計情報事業利用者負担額`, `合計情報事業緊急時施設療養費請求"& _ 
                "額`, `合計情報事業特定診療費請求額`, `合計情報事業特定入所者介護サービス費等請求額`, `合計情報公費1サービス単位数`, `合計情報公費1請求額`, `合計情報公費1本人負担額`, `合計情"& _ 
                "報公費1緊急時施設療養費請求額`, `合計情報公費1特定診療費請求額`, `合計情報公費1特定入所者介護サービス費等請求額`, `合計情報公費2サービス単位数`, `合計情報公費2請求額`, `合計情"& _ 
                "報公費2本人負担額`, `合計情報公費2緊急時施設療養費請求額`, `合計情報公費2特定診療費請求額`, `合計情報公費2特定入所者介護サービス費等請求額`, `合計情報公費3サービス単位数`, `合"& _ 
                "計情報公費3請求額`, `合計情報公費3本人負担額`, `合計情報公費3緊急時施設療養費請求額`, `合計情報公費3特定診療費請求額`, `合計情報公費3特定入所者介護サービス費等請求額`) VALU"& _ 
                "ES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter is built from a name, a type, a size of 0 and a source column. During
            ' Update, the adapter copies the current value of the same-named column of each added
            ' row into the parameter before running the INSERT. The parameter name only documents
            ' the binding; the position in the collection is what counts.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("交換情報識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "交換情報識別番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("レコード種別コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "レコード種別コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("証記載保険所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "証記載保険所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1負担者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1受給者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2負担者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2受給者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3負担者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3受給者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3受給者番号"))
            ' Date-like fields such as 生年月日 and the certification period bounds are bound as WChar
            ' like every other parameter, so they are sent as Unicode text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("要介護状態区分コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "要介護状態区分コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("級措置入所者特例コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "級措置入所者特例コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間_開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間_開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間_終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間_終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画作成区分コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画作成区分コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画事業所番号_居宅介護支援事業所", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画事業所番号_居宅介護支援事業所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("開始年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "開始年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中止年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "中止年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("中止理由・入所前の状況コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "中止理由・入所前の状況コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所_院年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所_院年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所_院年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所_院年月日"))
            ' The day counts 入所_院実日数 and 外泊日数 also go out as WChar text rather than as a numeric
            ' OleDb type.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所_院実日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所_院実日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("外泊日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "外泊日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所_院後の状態コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所_院後の状態コード"))
            ' The insurance rate and the three public-expense rates that follow keep the same
            ' order here as in the INSERT column list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付率", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1給付率", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費1給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2給付率", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費2給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3給付率", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費3給付率"))
            ' The totals come in four blocks of six in a fixed pattern: 事業 here, then 公費1, 公費2 and
            ' 公費3. Within each block the order is units, claim amount, burden amount, emergency
            ' facility care claim, specific medical claim, then specific resident care claim.
            ' Edits to one block must keep that pattern in both the column list and this sequence.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業利用者負担額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業利用者負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業緊急時施設療養費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業緊急時施設療養費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業特定診療費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業特定診療費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報事業特定入所者介護サービス費等請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報事業特定入所者介護サービス費等請求額"))
            ' This block for 公費1 mirrors the 事業 block above, except that the third item is 本人負担額
            ' instead of 利用者負担額.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1本人負担額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1緊急時施設療養費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1緊急時施設療養費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1特定診療費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1特定診療費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費1特定入所者介護サービス費等請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費1特定入所者介護サービス費等請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2本人負担額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2緊急時施設療養費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2緊急時施設療養費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2特定診療費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2特定診療費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費2特定入所者介護サービス費等請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費2特定入所者介護サービス費等請求額"))
            ' This is the last block; its final parameter must stay the last column of the INSERT
            ' list, or every value after a mismatch shifts by one position.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3サービス単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3本人負担額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3本人負担額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3緊急時施設療養費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3緊急時施設療養費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3特定診療費請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3特定診療費請求額"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("合計情報公費3特定入所者介護サービス費等請求額", Global.System.Data.OleDb.OleDbType.WChar, 0, "合計情報公費3特定入所者介護サービス費等請求額"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection object is only created and given its connection string here; it is
            ' not opened. Fill and Update open it when needed.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the VALLATO project settings, so changing the data
            ' source means changing that setting or assigning Connection before the first query.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable) As Integer
            ' Emptying the table first keeps a refill from stacking fetched rows on top of old
            ' ones. With ClearBeforeFill set to False, whether a second Fill merges or appends
            ' depends on whether the DataTable defines a primary key. A Nothing dataTable fails
            ' here with a NullReferenceException when clearing is on.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DbDataAdapter.Fill opens the connection if it is closed and closes it again
            ' afterwards. It returns the number of rows added or refreshed; for example, a table
            ' with three stored rows gives 3.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable) As Integer
            ' The adapter walks the rows and runs InsertCommand for each row in the Added state;
            ' Unchanged rows are skipped. Because no update or delete command exists, a Modified
            ' or Deleted row makes the adapter raise an InvalidOperationException when it reaches
            ' that row. The result counts the rows written: with two added rows and one unchanged
            ' row it returns 2. Successful rows are accepted and become Unchanged, so calling
            ' Update again right away inserts nothing.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The table is looked up in the dataset by this exact name. If the dataset holds no
            ' table of that name, DataAdapter.Update throws an InvalidOperationException instead
            ' of returning 0.
            Return Me.Adapter.Update(dataSet, "介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Rows may come from any table, but parameter values are read by source column name,
            ' so each row must have columns with the names bound in InitAdapter. An empty array
            ' writes nothing and returns 0, and the same Added-only rule applies as in the table
            ' overload.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
