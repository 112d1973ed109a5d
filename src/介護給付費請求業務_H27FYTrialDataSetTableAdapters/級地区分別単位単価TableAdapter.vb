' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 級地区分別単位単価,
' in the style of the generated TableAdapter pieces beside this file.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    Partial Public Class 級地区分別単位単価TableAdapter
        
        ''' <summary>
        ''' Holds the select, insert, delete and update commands. It stays Nothing until the Adapter
        ''' property first runs InitAdapter, so constructing this component does no command setup
        ''' and no database work.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' A single connection object shared by all four commands. It is created from the
        ''' application settings the first time Connection is read, or supplied through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Backing field of ClearBeforeFill, read only by Fill.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Fill empties the table by default. Callers who want rows to accumulate across
            ' several fills must set ClearBeforeFill to False after construction.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first access builds all four commands at once, which also creates the
                ' connection through InitAdapter. Later reads return the same adapter, so any
                ' change made to its commands persists for later calls.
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
                ' Creating the connection lazily here means InitAdapter and outside callers both
                ' get the same object, whichever of them reaches it first.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Storing the field first matters. The Adapter reads below may run InitAdapter,
                ' which reads Connection; because the field already holds the new value, freshly
                ' built commands use it rather than a connection made from settings, and the
                ' checks below then just reassign the same value.
                Me._connection = value
                ' Commands keep their own connection references, so each existing one is
                ' repointed. These four checks cover every command InitAdapter creates, including
                ' the delete command this table's adapter has.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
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
            ' Builds the commands in a fixed order: select, insert, delete, then update. Each
            ' write command binds '?' placeholders by position, so the order of the Parameters.Add
            ' calls must follow the order of the placeholders in the command text. Each hard-coded
            ' index used with SourceVersion must equal the position of the parameter just added.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading the property rather than the field creates the connection on demand, and the
            ' same object is then assigned to all four commands.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' Reads 42 columns: ID, 級地区分 and 40 columns that the write commands bind as Double.
            ' Names containing parentheses are wrapped in square brackets so that the parser
            ' treats each one as a single identifier. The names must match the database exactly,
            ' including the mix of ASCII opening and full-width closing parentheses in some of
            ' them, and must match the DataTable column names the parameters bind to.
            Me._adapter.SelectCommand.CommandText = "SELECT ID, 級地区分, 訪問介護, 訪問入浴介護, 訪問看護, 訪問リハビリテーション, 通所介護, 通所リハビリテーション, 福祉用具貸与, 短期入所生活介護, [短期入所療養介護(保健施"& _ 
                "設）], [短期入所療養介護(病院）], 介護予防短期入所生活介護, [介護予防短期入所療養介護(保健施設）], [介護予防短期入所療養介護(病院）], 居宅療養管理指導, [認知症対応型共同生活介護"& _ 
                "(短期利用以外)], 特定施設入所者生活介護, 介護予防居宅療養管理指導, 介護予防特定施設入所者生活介護, 地域密着型特定施設入所者生活介護, [介護予防認知症対応型共同生活介護(短期利用以外)],"& _ 
                " [認知症対応型共同生活介護(短期利用)], [介護予防認知症対応型共同生活介護(短期利用)], 居宅介護支援, 介護予防支援, 介護老人福祉施設サービス, 介護老人保険施設サービス, 介護老人療養施"& _ 
                "設サービス, 地域密着型介護老人福祉施設入所者生活介護, 介護予防訪問介護, 介護予防訪問入浴介護, 介護予防訪問看護, 介護予防訪問リハビリテーション, 介護予防通所介護, 介護予防通所リハビリテー"& _ 
                "ション, 介護予防福祉用具貸与, 夜間対応型訪問介護, 認知症対応型通所介護, 小規模多機能型居宅介護, 介護予防認知症対応型通所介護, 介護予防小規模多機能型居宅介護 FROM 級地区分別単位単価"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Inserts all 42 columns, ID included, so a new row must carry its own ID value;
            ' nothing here generates one. The text holds 42 placeholders, and they are matched in
            ' order to the 42 parameters added below. Backticks quote each column name in this
            ' command and in the other write commands.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `級地区分別単位単価` (`ID`, `級地区分`, `訪問介護`, `訪問入浴介護`, `訪問看護`, `訪問リハビリテーション`, `通所介護`, `通所リハビリテーション"& _ 
                "`, `福祉用具貸与`, `短期入所生活介護`, `短期入所療養介護(保健施設）`, `短期入所療養介護(病院）`, `介護予防短期入所生活介護`, `介護予防短期入所療養介護(保健施設）`, `介護"& _ 
                "予防短期入所療養介護(病院）`, `居宅療養管理指導`, `認知症対応型共同生活介護(短期利用以外)`, `特定施設入所者生活介護`, `介護予防居宅療養管理指導`, `介護予防特定施設入所者生活介護"& _ 
                "`, `地域密着型特定施設入所者生活介護`, `介護予防認知症対応型共同生活介護(短期利用以外)`, `認知症対応型共同生活介護(短期利用)`, `介護予防認知症対応型共同生活介護(短期利用)`, `"& _ 
                "居宅介護支援`, `介護予防支援`, `介護老人福祉施設サービス`, `介護老人保険施設サービス`, `介護老人療養施設サービス`, `地域密着型介護老人福祉施設入所者生活介護`, `介護予防訪問介護"& _ 
                "`, `介護予防訪問入浴介護`, `介護予防訪問看護`, `介護予防訪問リハビリテーション`, `介護予防通所介護`, `介護予防通所リハビリテーション`, `介護予防福祉用具貸与`, `夜間対応型訪"& _ 
                "問介護`, `認知症対応型通所介護`, `小規模多機能型居宅介護`, `介護予防認知症対応型通所介護`, `介護予防小規模多機能型居宅介護`) VALUES (?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' ID and 級地区分 are bound as text (WChar) and every other column as Double. Size 0 lets
            ' the length come from each value. The last argument names the DataTable column whose
            ' current value is sent.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ID", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("級地区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "級地区分"))
            ' This is position 2 of 42. Each parameter sits at the same index as its column in the
            ' insert list, so adding a column in the middle of the text means adding its parameter
            ' at the same spot.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問入浴介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "福祉用具貸与"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所生活介護"))
            ' Names with parentheses need no quoting as parameter or source-column strings; only
            ' the SQL text quotes them. The source column name must still equal the DataTable
            ' column name character for character, or the parameter cannot be bound to a value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(保健施設）"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(病院）"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(保健施設）"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(病院）"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅療養管理指導"))
            ' This is position 16. Counting from ID at 0 is the quickest way to check that the Add
            ' calls and the column list still line up after an edit.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "特定施設入所者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防居宅療養管理指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防特定施設入所者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型特定施設入所者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用)"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用)"))
            ' This is position 24. The parameter order continues to mirror the insert list
            ' exactly; none of the columns is skipped or reordered.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅介護支援"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防支援"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人福祉施設サービス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人保険施設サービス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人療養施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人療養施設サービス"))
            ' This is position 29. The parameter name is only a label; which value reaches which
            ' column is decided by placement alone.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型介護老人福祉施設入所者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問入浴介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防福祉用具貸与"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "夜間対応型訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "小規模多機能型居宅介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型通所介護"))
            ' This is position 41, the 42nd and last parameter, matching the 42nd placeholder. If
            ' the number of parameters and the number of placeholders differ, the command fails
            ' when it executes, not when it is built.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防小規模多機能型居宅介護"))
            ' Each command owns its own Parameters collection, so the delete command's indices
            ' start at 0 independently of the insert and update commands.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' A row is deleted by ID alone and no other column is compared, so the row is removed
            ' even if its other values changed in the database since it was loaded. If no row has
            ' that ID, no row is affected and the adapter reports a concurrency error for that
            ' row.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `級地区分別単位単価` WHERE (`ID` = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The Original version is required because a row marked deleted has no current values,
            ' so reading its current ID would fail. The ID as loaded is what locates the database
            ' row.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ID", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID"))
            Me._adapter.DeleteCommand.Parameters(0).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' Unlike the delete command, the update command compares every column before it
            ' writes.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Sets all 42 columns, then requires that ID still has its loaded value and that each
            ' of the other 41 columns still equals its value as loaded. Each column test has the
            ' form ((? = 1 AND col IS NULL) OR (col = ?)). The first placeholder receives 1 when
            ' the loaded value was null and 0 otherwise, because col = NULL is never true. For
            ' example, if 訪問介護 was loaded as 10.0 but the database now holds 10.5, the test fails,
            ' no row changes, and the adapter raises a concurrency error instead of overwriting.
            Me._adapter.UpdateCommand.CommandText = "UPDATE `級地区分別単位単価` SET `ID` = ?, `級地区分` = ?, `訪問介護` = ?, `訪問入浴介護` = ?, `訪問看護` = ?, `訪問リハビリテーション` = ?"& _ 
                ", `通所介護` = ?, `通所リハビリテーション` = ?, `福祉用具貸与` = ?, `短期入所生活介護` = ?, `短期入所療養介護(保健施設）` = ?, `短期入所療養介護(病院）` "& _ 
                "= ?, `介護予防短期入所生活介護` = ?, `介護予防短期入所療養介護(保健施設）` = ?, `介護予防短期入所療養介護(病院）` = ?, `居宅療養管理指導` = ?, `認知症対応型共同"& _ 
                "生活介護(短期利用以外)` = ?, `特定施設入所者生活介護` = ?, `介護予防居宅療養管理指導` = ?, `介護予防特定施設入所者生活介護` = ?, `地域密着型特定施設入所者生活介護` "& _ 
                "= ?, `介護予防認知症対応型共同生活介護(短期利用以外)` = ?, `認知症対応型共同生活介護(短期利用)` = ?, `介護予防認知症対応型共同生活介護(短期利用)` = ?, `居宅介護支援"& _ 
                "` = ?, `介護予防支援` = ?, `介護老人福祉施設サービス` = ?, `介護老人保険施設サービス` = ?, `介護老人療養施設サービス` = ?, `地域密着型介護老人福祉施設入所者生活"& _ 
                "介護` = ?, `介護予防訪問介護` = ?, `介護予防訪問入浴介護` = ?, `介護予防訪問看護` = ?, `介護予防訪問リハビリテーション` = ?, `介護予防通所介護` = ?, `介"& _ 
                "護予防通所リハビリテーション` = ?, `介護予防福祉用具貸与` = ?, `夜間対応型訪問介護` = ?, `認知症対応型通所介護` = ?, `小規模多機能型居宅介護` = ?, `介護予防認知"& _ 
                "症対応型通所介護` = ?, `介護予防小規模多機能型居宅介護` = ? WHERE ((`ID` = ?) AND ((? = 1 AND `級地区分` IS NULL) OR (`級地区分` = "& _ 
                "?)) AND ((? = 1 AND `訪問介護` IS NULL) OR (`訪問介護` = ?)) AND ((? = 1 AND `訪問入浴介護` IS NULL) OR (`訪問入浴介護` "& _ 
                "= ?)) AND ((? = 1 AND `訪問看護` IS NULL) OR (`訪問看護` = ?)) AND ((? = 1 AND `訪問リハビリテーション` IS NULL) OR (`訪"& _ 
                "問リハビリテーション` = ?)) AND ((? = 1 AND `通所介護` IS NULL) OR (`通所介護` = ?)) AND ((? = 1 AND `通所リハビリテーション` IS "& _ 
                "NULL) OR (`通所リハビリテーション` = ?)) AND ((? = 1 AND `福祉用具貸与` IS NULL) OR (`福祉用具貸与` = ?)) AND ((? = 1 AND `"& _ 
                "短期入所生活介護` IS NULL) OR (`短期入所生活介護` = ?)) AND ((? = 1 AND `短期入所療養介護(保健施設）` IS NULL) OR (`短期入所療養介護(保健施設"& _ 
                "）` = ?)) AND ((? = 1 AND `短期入所療養介護(病院）` IS NULL) OR (`短期入所療養介護(病院）` = ?)) AND ((? = 1 AND `介護予防短期入所生"& _ 
                "活介護` IS NULL) OR (`介護予防短期入所生活介護` = ?)) AND ((? = 1 AND `介護予防短期入所療養介護(保健施設）` IS NULL) OR (`介護予防短期入所療養"& _ 
                "介護(保健施設）` = ?)) AND ((? = 1 AND `介護予防短期入所療養介護(病院）` IS NULL) OR (`介護予防短期入所療養介護(病院）` = ?)) AND ((? = 1"& _ 
                " AND `居宅療養管理指導` IS NULL) OR (`居宅療養管理指導` = ?)) AND ((? = 1 AND `認知症対応型共同生活介護(短期利用以外)` IS NULL) OR (`認"& _ 
                "知症対応型共同生活介護(短期利用以外)` = ?)) AND ((? = 1 AND `特定施設入所者生活介護` IS NULL) OR (`特定施設入所者生活介護` = ?)) AND ((? = "& _ 
                "1 AND `介護予防居宅療養管理指導` IS NULL) OR (`介護予防居宅療養管理指導` = ?)) AND ((? = 1 AND `介護予防特定施設入所者生活介護` IS NULL) OR"& _ 
                " (`介護予防特定施設入所者生活介護` = ?)) AND ((? = 1 AND `地域密着型特定施設入所者生活介護` IS NULL) OR (`地域密着型特定施設入所者生活介護` = ?)) A"& _ 
                "ND ((? = 1 AND `介護予防認知症対応型共同生活介護(短期利用以外)` IS NULL) OR (`介護予防認知症対応型共同生活介護(短期利用以外)` = ?)) AND ((? = 1 "& _ 
                "AND `認知症対応型共同生活介護(短期利用)` IS NULL) OR (`認知症対応型共同生活介護(短期利用)` = ?)) AND ((? = 1 AND `介護予防認知症対応型共同生活介護(短"& _ 
                "期利用)` IS NULL) OR (`介護予防認知症対応型共同生活介護(短期利用)` = ?)) AND ((? = 1 AND `居宅介護支援` IS NULL) OR (`居宅介護支援` = ?"& _ 
                ")) AND ((? = 1 AND `介護予防支援` IS NULL) OR (`介護予防支援` = ?)) AND ((? = 1 AND `介護老人福祉施設サービス` IS NULL) OR ("& _ 
                "`介護老人福祉施設サービス` = ?)) AND ((? = 1 AND `介護老人保険施設サービス` IS NULL) OR (`介護老人保険施設サービス` = ?)) AND ((? = 1 AN"& _ 
                "D `介護老人療養施設サービス` IS NULL) OR (`介護老人療養施設サービス` = ?)) AND ((? = 1 AND `地域密着型介護老人福祉施設入所者生活介護` IS NULL) O"& _ 
                "R (`地域密着型介護老人福祉施設入所者生活介護` = ?)) AND ((? = 1 AND `介護予防訪問介護` IS NULL) OR (`介護予防訪問介護` = ?)) AND ((? = 1"& _ 
                " AND `介護予防訪問入浴介護` IS NULL) OR (`介護予防訪問入浴介護` = ?)) AND ((? = 1 AND `介護予防訪問看護` IS NULL) OR (`介護予防訪問看護`"& _ 
                " = ?)) AND ((? = 1 AND `介護予防訪問リハビリテーション` IS NULL) OR (`介護予防訪問リハビリテーション` = ?)) AND ((? = 1 AND `介護予防通"& _ 
                "所介護` IS NULL) OR (`介護予防通所介護` = ?)) AND ((? = 1 AND `介護予防通所リハビリテーション` IS NULL) OR (`介護予防通所リハビリテーション` "& _ 
                "= ?)) AND ((? = 1 AND `介護予防福祉用具貸与` IS NULL) OR (`介護予防福祉用具貸与` = ?)) AND ((? = 1 AND `夜間対応型訪問介護` IS NU"& _ 
                "LL) OR (`夜間対応型訪問介護` = ?)) AND ((? = 1 AND `認知症対応型通所介護` IS NULL) OR (`認知症対応型通所介護` = ?)) AND ((? = 1 A"& _ 
                "ND `小規模多機能型居宅介護` IS NULL) OR (`小規模多機能型居宅介護` = ?)) AND ((? = 1 AND `介護予防認知症対応型通所介護` IS NULL) OR (`介護予"& _ 
                "防認知症対応型通所介護` = ?)) AND ((? = 1 AND `介護予防小規模多機能型居宅介護` IS NULL) OR (`介護予防小規模多機能型居宅介護` = ?)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The first 42 parameters, indices 0 to 41, feed the SET list in column order and send
            ' current values, which is the default SourceVersion.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ID", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("級地区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "級地区分"))
            ' The index of a SET parameter equals the column's position in the SELECT list: 訪問介護
            ' is position 2, so its SET value is Parameters(2).
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問看護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅療養管理指導"))
            ' Renaming a column means renaming it in the SELECT text, the insert text, the SET
            ' list and both of its occurrences in the WHERE clause. The source column of its four
            ' parameters must change too: the insert parameter, the SET parameter, the IsNull flag
            ' and the Original value.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防居宅療養管理指導"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅介護支援"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防支援"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人福祉施設サービス"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保険施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人保険施設サービス"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人療養施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人療養施設サービス"))
            ' This is SET index 29, the same position this column holds in the insert list. The
            ' SET list and the insert list follow the same column order, which keeps index checks
            ' simple.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型介護老人福祉施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問看護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "夜間対応型訪問介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型通所介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "小規模多機能型居宅介護"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型通所介護"))
            ' This is the last SET parameter, at index 41. The WHERE placeholders begin right
            ' after it, at index 42.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防小規模多機能型居宅介護"))
            ' Index 42 uses the Original version, so the WHERE clause finds the row by its ID as
            ' loaded and an edited ID still reaches the old row. For example, a row loaded with ID
            ' A1 and changed to A2 is written by setting ID to A2 where ID equals A1. ID has no
            ' IsNull partner, so a row loaded with a null ID matches nothing.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ID", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID"))
            Me._adapter.UpdateCommand.Parameters(42).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' From index 43 on, the parameters come in pairs that follow the WHERE text. For the
            ' k-th non-ID column, with 級地区分 as k = 0, the IsNull flag sits at 43 + 2k and the
            ' original value at 44 + 2k. Here k = 0, which gives 43 and 44.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_級地区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "級地区分"))
            Me._adapter.UpdateCommand.Parameters(43).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' With SourceColumnNullMapping, the adapter sends 1 when the column's original value
            ' is null and 0 otherwise, ignoring the value itself. That is why this parameter is
            ' Integer while its column is text.
            Me._adapter.UpdateCommand.Parameters(43).SourceColumnNullMapping = true
            ' This is the original value of 級地区分, and it decides the test when the flag is 0. When
            ' the flag is 1 this comparison is against null and cannot match, so only the IS NULL
            ' branch applies.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_級地区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "級地区分"))
            Me._adapter.UpdateCommand.Parameters(44).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 訪問介護 is k = 1, so its pair lands at 45 and 46, which is 43 + 2 and 44 + 2.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護"))
            Me._adapter.UpdateCommand.Parameters(45).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(45).SourceColumnNullMapping = true
            ' Original values of the Double columns are also bound as Double, so the equality
            ' compares the stored number with the number as loaded.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問介護"))
            Me._adapter.UpdateCommand.Parameters(46).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters(47).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(47).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters(48).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 訪問看護 is k = 3, so its pair lands at 49 and 50. Each pair's indices grow by exactly 2
            ' from the pair before.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_訪問看護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護"))
            Me._adapter.UpdateCommand.Parameters(49).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(49).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問看護"))
            Me._adapter.UpdateCommand.Parameters(50).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(51).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(51).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(52).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護"))
            Me._adapter.UpdateCommand.Parameters(53).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(53).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所介護"))
            Me._adapter.UpdateCommand.Parameters(54).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(55).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(55).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(56).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 福祉用具貸与 is k = 7, so its pair lands at 57 and 58. If one column's test is removed
            ' from the WHERE text, every later pair moves down by 2. All later hard-coded indices
            ' must then move with it, or SourceVersion and null mapping end up on the wrong
            ' parameter.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters(57).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(57).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters(58).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters(59).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(59).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters(60).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 短期入所療養介護(保健施設） is k = 9, so its pair lands at 61 and 62. Names with parentheses get
            ' the same IsNull_ and Original_ prefixes; the prefixed name is only a label.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters(61).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(61).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters(62).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters(63).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(63).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters(64).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 介護予防短期入所生活介護 is k = 11, so its pair lands at 65 and 66.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters(65).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(65).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所生活介護"))
            Me._adapter.UpdateCommand.Parameters(66).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters(67).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(67).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防短期入所療養介護(保健施設）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(保健施設）"))
            Me._adapter.UpdateCommand.Parameters(68).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters(69).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(69).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防短期入所療養介護(病院）", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防短期入所療養介護(病院）"))
            Me._adapter.UpdateCommand.Parameters(70).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 居宅療養管理指導 is k = 14, so its pair lands at 71 and 72. Every flag parameter in this run
            ' also sets SourceColumnNullMapping; without it, the flag would carry the column's own
            ' value instead of 0 or 1.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅療養管理指導"))
            Me._adapter.UpdateCommand.Parameters(71).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(71).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅療養管理指導"))
            Me._adapter.UpdateCommand.Parameters(72).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters(73).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(73).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters(74).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 特定施設入所者生活介護 is k = 16, so its pair lands at 75 and 76.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(75).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(75).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(76).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防居宅療養管理指導"))
            Me._adapter.UpdateCommand.Parameters(77).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(77).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防居宅療養管理指導"))
            Me._adapter.UpdateCommand.Parameters(78).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(79).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(79).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(80).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 地域密着型特定施設入所者生活介護 is k = 19, so its pair lands at 81 and 82.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_地域密着型特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(81).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(81).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_地域密着型特定施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型特定施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(82).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters(83).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(83).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防認知症対応型共同生活介護(短期利用以外)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用以外)"))
            Me._adapter.UpdateCommand.Parameters(84).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters(85).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(85).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters(86).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters(87).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(87).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防認知症対応型共同生活介護(短期利用)", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型共同生活介護(短期利用)"))
            Me._adapter.UpdateCommand.Parameters(88).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 居宅介護支援 is k = 23, so its pair lands at 89 and 90.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_居宅介護支援", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援"))
            Me._adapter.UpdateCommand.Parameters(89).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(89).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_居宅介護支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "居宅介護支援"))
            Me._adapter.UpdateCommand.Parameters(90).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防支援", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防支援"))
            Me._adapter.UpdateCommand.Parameters(91).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(91).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防支援", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防支援"))
            Me._adapter.UpdateCommand.Parameters(92).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 介護老人福祉施設サービス is k = 25, so its pair lands at 93 and 94.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護老人福祉施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設サービス"))
            Me._adapter.UpdateCommand.Parameters(93).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(93).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護老人福祉施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人福祉施設サービス"))
            Me._adapter.UpdateCommand.Parameters(94).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護老人保険施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保険施設サービス"))
            Me._adapter.UpdateCommand.Parameters(95).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(95).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護老人保険施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人保険施設サービス"))
            Me._adapter.UpdateCommand.Parameters(96).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護老人療養施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人療養施設サービス"))
            Me._adapter.UpdateCommand.Parameters(97).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(97).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護老人療養施設サービス", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護老人療養施設サービス"))
            Me._adapter.UpdateCommand.Parameters(98).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 地域密着型介護老人福祉施設入所者生活介護 is k = 28, so its pair lands at 99 and 100.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_地域密着型介護老人福祉施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(99).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(99).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_地域密着型介護老人福祉施設入所者生活介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "地域密着型介護老人福祉施設入所者生活介護"))
            Me._adapter.UpdateCommand.Parameters(100).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問介護"))
            Me._adapter.UpdateCommand.Parameters(101).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(101).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問介護"))
            Me._adapter.UpdateCommand.Parameters(102).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters(103).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(103).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問入浴介護"))
            Me._adapter.UpdateCommand.Parameters(104).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防訪問看護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問看護"))
            Me._adapter.UpdateCommand.Parameters(105).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(105).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防訪問看護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問看護"))
            Me._adapter.UpdateCommand.Parameters(106).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 介護予防訪問リハビリテーション is k = 32, so its pair lands at 107 and 108.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(107).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(107).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防訪問リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(108).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防通所介護"))
            Me._adapter.UpdateCommand.Parameters(109).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(109).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所介護"))
            Me._adapter.UpdateCommand.Parameters(110).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(111).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(111).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防通所リハビリテーション"))
            Me._adapter.UpdateCommand.Parameters(112).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 介護予防福祉用具貸与 is k = 35, so its pair lands at 113 and 114.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters(113).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(113).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防福祉用具貸与"))
            Me._adapter.UpdateCommand.Parameters(114).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護"))
            Me._adapter.UpdateCommand.Parameters(115).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(115).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "夜間対応型訪問介護"))
            Me._adapter.UpdateCommand.Parameters(116).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 認知症対応型通所介護 is k = 37, so its pair lands at 117 and 118.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護"))
            Me._adapter.UpdateCommand.Parameters(117).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(117).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "認知症対応型通所介護"))
            Me._adapter.UpdateCommand.Parameters(118).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "小規模多機能型居宅介護"))
            Me._adapter.UpdateCommand.Parameters(119).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(119).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "小規模多機能型居宅介護"))
            Me._adapter.UpdateCommand.Parameters(120).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型通所介護"))
            Me._adapter.UpdateCommand.Parameters(121).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(121).SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防認知症対応型通所介護"))
            Me._adapter.UpdateCommand.Parameters(122).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' 介護予防小規模多機能型居宅介護 is k = 40, the last column, so its pair lands at 123 and 124.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_介護予防小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防小規模多機能型居宅介護"))
            Me._adapter.UpdateCommand.Parameters(123).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters(123).SourceColumnNullMapping = true
            ' Index 124 is the final parameter, so the update text needs 125 placeholders: 42 in
            ' the SET list, 1 for ID, and 2 for each of the 41 other columns (42 + 1 + 82).
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_介護予防小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Double], 0, "介護予防小規模多機能型居宅介護"))
            Me._adapter.UpdateCommand.Parameters(124).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Only the connection string is set, from the application settings. The adapter opens
            ' a closed connection for each Fill or Update and closes it again afterwards.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.級地区分別単位単価DataTable) As Integer
            ' With True, the table is emptied so that it holds exactly the query result. With
            ' False, fetched rows are added to those already there, and they are merged by primary
            ' key only when the table defines one.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the number of rows the adapter added or refreshed.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.級地区分別単位単価DataTable) As Integer
            ' Added rows go through the insert command, modified rows through the update command
            ' and deleted rows through the delete command; the call returns the total number of
            ' rows affected. A row that affects no database row raises a concurrency error and
            ' stops the run. No transaction is opened here, so rows written before the failing row
            ' stay written.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' Works on the table named 級地区分別単位単価 inside the given DataSet, so that name must match
            ' the DataSet's table.
            Return Me.Adapter.Update(dataSet, "級地区分別単位単価")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows may come from any table whose column names equal the source columns the
            ' parameters are bound to. After a successful write, each row's changes are accepted,
            ' so its loaded values become its current ones for the next update.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
