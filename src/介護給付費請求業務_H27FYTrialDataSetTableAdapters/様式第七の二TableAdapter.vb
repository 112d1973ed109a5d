' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 様式第七の二,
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
    Partial Public Class 様式第七の二TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on the first read of Adapter, not in the constructor. The adapter holds only a
        ''' select command and an insert command for 様式第七の二, with no update or delete command.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Both commands use this one connection. It stays Nothing until Connection is first read,
        ''' and then InitConnection creates it from the connection-string setting.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Decides whether Fill empties the target table before loading rows into it. The
        ''' constructor sets it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' With this default, each Fill replaces what the table holds, unless a caller sets the
            ' property to False afterwards.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first read runs InitAdapter, and InitAdapter reads Connection. One read of
                ' Adapter can therefore build both the connection and the commands, in that order.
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
                ' A connection assigned through the setter is kept and returned. A connection is
                ' built from the settings only when the field is still Nothing.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is read. If the adapter does not exist yet,
                ' InitAdapter runs from that read and gets this value from Connection instead of
                ' creating a connection from the settings.
                Me._connection = value
                ' The adapter has only a select command and an insert command, so these two are
                ' the only commands re-pointed to the new connection.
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
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The query has no WHERE clause, so each Fill reads all rows of 様式第七の二, in the column
            ' order listed here.
            Me._adapter.SelectCommand.CommandText = "SELECT 整理番号, 公費1負担者番号, 公費2負担者番号, 公費3負担者番号, 実施年月, 保険者番号, 居宅介護支援事業者事業所番号, 居宅介護支援事業者事業所名称, 郵便番号, 所在地, 連"& _ 
                "絡先, 単位数単価, 被保険者番号, 公費受給者番号, 生年月日, 要介護状態区分, フリガナ, 氏名, 性別, 認定有効期間開始, 認定有効期間終了, 担当介護支援専門員番号, 居宅サービス計画届出"& _ 
                "年月日, サービス内容, サービスコード, 単位数, 回数, サービス単位数, 摘要, サービス単位数合計, 請求額合計, 給付 FROM 様式第七の二"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OleDb binds each ? by position, not by name. The 32 columns listed, the 32
            ' placeholders and the 32 Parameters.Add calls below must stay in the same order. For
            ' example, 単位数単価 is the twelfth column, so its value comes from the twelfth parameter
            ' added.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `様式第七の二` (`整理番号`, `公費1負担者番号`, `公費2負担者番号`, `公費3負担者番号`, `実施年月`, `保険者番号`, `居宅介護支援事業者事業所番号`,"& _ 
                " `居宅介護支援事業者事業所名称`, `郵便番号`, `所在地`, `連絡先`, `単位数単価`, `被保険者番号`, `公費受給者番号`, `生年月日`, `要介護状態区分`, `フリガナ`, `氏"& _ 
                "名`, `性別`, `認定有効期間開始`, `認定有効期間終了`, `担当介護支援専門員番号`, `居宅サービス計画届出年月日`, `サービス内容`, `サービスコード`, `単位数`, `回数`, "& _ 
                "`サービス単位数`, `摘要`, `サービス単位数合計`, `請求額合計`, `給付`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter reads its value from the row column named in its last argument. Size
            ' 0 lets the value's own length decide the size. The OleDbType (Integer, WChar or
            ' Single) sets how the row value is converted before it is sent.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費1負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費1負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費2負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費2負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費3負担者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費3負担者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援事業者事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援事業者事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援事業者事業所名称", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅介護支援事業者事業所名称"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先"))
            ' 単位数単価 is the only parameter in this command sent as Single. The other numeric
            ' parameters are 32-bit Integer, and the rest are sent as strings.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数単価", Global.System.Data.OleDb.OleDbType.[Single], 0, "単位数単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            ' 公費受給者番号 is sent as a string here. By contrast, the 公費 負担者番号 parameters above are
            ' sent as Integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "公費受給者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("要介護状態区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "要介護状態区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("フリガナ", Global.System.Data.OleDb.OleDbType.WChar, 0, "フリガナ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "氏名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("担当介護支援専門員番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "担当介護支援専門員番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画届出年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画届出年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス内容", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス内容"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービスコード", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービスコード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("回数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "回数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス単位数合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "サービス単位数合計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("請求額合計", Global.System.Data.OleDb.OleDbType.[Integer], 0, "請求額合計"))
            ' 給付 is added last, so it binds to the 32nd placeholder, which matches its place at
            ' the end of the INSERT column list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' InitConnection only creates the connection and sets its connection string. Fill and
            ' Update open the connection for the call when it is closed, and close it again
            ' afterwards.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第七の二DataTable) As Integer
            ' For example, suppose the table holds 2 rows and the query returns 5. With
            ' ClearBeforeFill True, the table ends with 5 rows. With False, it ends with 7 rows,
            ' unless a primary key lets matching rows be refreshed instead of added.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The count is the number of rows the adapter added or refreshed. It is 0 when 様式第七の二
            ' has no rows.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.様式第七の二DataTable) As Integer
            ' Only added rows can be saved, through the insert command. A modified or deleted row
            ' makes the adapter throw, because no update or delete command is set. Rows that are
            ' written are accepted, so a repeat call does not insert them again.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' This overload saves only the DataSet table named 様式第七の二 and leaves the set's other
            ' tables as they are. A missing table of that name makes the adapter throw.
            Return Me.Adapter.Update(dataSet, "様式第七の二")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Values come from each row by the column names set on the insert parameters, so every
            ' row passed should have all 32 of those columns. An empty array writes nothing and
            ' returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
