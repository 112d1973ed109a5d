' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 緊急時施設療養情報,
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
    Partial Public Class 緊急時施設療養情報TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Moves rows of the 緊急時施設療養情報 table between an OLE DB database and its typed DataTable.
        ''' Fill reads the whole table with one SELECT. The Update overloads write rows back through
        ''' the only write command set up, an INSERT. The adapter and the connection are created
        ''' lazily on first use: reading Adapter builds the commands, and building the commands
        ''' reads Connection, which loads the connection string from the application settings.
        ''' Callers can replace the connection through Connection before or after the commands
        ''' exist. ClearBeforeFill decides whether a fill replaces or adds to the rows already in
        ''' the table.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Fill empties the target table by default. With this set to True, filling twice
            ' leaves one copy of the rows, not two.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The commands are built on the first read, so a TableAdapter that is never filled
                ' or updated never creates an adapter or a connection.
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
                ' The connection string is read only when this first runs. A later change to the
                ' setting does not reach an instance whose connection already exists.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is read, and that order matters. If the
                ' adapter does not exist yet, reading it runs InitAdapter, which then picks up
                ' this new connection rather than building a default one from the settings.
                Me._connection = value
                ' Only the Select and Insert commands are rebound. These are the only commands
                ' InitAdapter creates, so no other command can keep the old connection.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                ' Any write made through Update after this runs uses the assigned connection.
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
            ' The adapter gets a SelectCommand and an InsertCommand only. DataAdapter.Update
            ' throws an InvalidOperationException when it meets a modified or deleted row and no
            ' UpdateCommand or DeleteCommand is set. As a result, only rows in the Added state can
            ' be saved through this class.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The query has no WHERE clause, so each Fill loads every row of the table. It has no
            ' ORDER BY, so the rows arrive in whatever order the provider returns them. The 46
            ' columns listed here match, one for one, the columns of the INSERT below.
            Me._adapter.SelectCommand.CommandText = "SELECT 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, 緊急時施設療養情報レコード順次番号, 緊急時傷病名1, 緊急時傷病名2, "& _ 
                "緊急時傷病名3, 緊急時治療開始年月日1, 緊急時治療開始年月日2, 緊急時治療開始年月日3, 往診日数, 往診医療機関名, 通院日数, 通院医療機関名, 緊急時治療管理単位数, 緊急時治療管理日数,"& _ 
                " 緊急時治療管理小計, リハビリテーション点数, 処置点数, 手術点数, 麻酔点数, 放射線治療点数, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 摘要6, 摘要7, 摘要8, 摘要9, 摘要1"& _ 
                "0, 摘要11, 摘要12, 摘要13, 摘要14, 摘要15, 摘要16, 摘要17, 摘要18, 摘要19, 摘要20, 緊急時施設療養日合計点数 FROM 緊急時施設療養情報"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OLE DB matches each ? marker by position, not by name. The Nth parameter added below
            ' fills the Nth column in this list, so the columns here and the Parameters.Add calls
            ' must be kept in the same order.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `緊急時施設療養情報` (`交換情報識別番号`, `レコード種別コード`, `サービス提供年月`, `事業所番号`, `証記載保険者番号`, `被保険者番号`, `緊急時施設療"& _ 
                "養情報レコード順次番号`, `緊急時傷病名1`, `緊急時傷病名2`, `緊急時傷病名3`, `緊急時治療開始年月日1`, `緊急時治療開始年月日2`, `緊急時治療開始年月日3`, `往診日数`, "& _ 
                "`往診医療機関名`, `通院日数`, `通院医療機関名`, `緊急時治療管理単位数`, `緊急時治療管理日数`, `緊急時治療管理小計`, `リハビリテーション点数`, `処置点数`, `手術点数`,"& _ 
                " `麻酔点数`, `放射線治療点数`, `摘要1`, `摘要2`, `摘要3`, `摘要4`, `摘要5`, `摘要6`, `摘要7`, `摘要8`, `摘要9`, `摘要10`, `摘要11`, `"& _ 
                "摘要12`, `摘要13`, `摘要14`, `摘要15`, `摘要16`, `摘要17`, `摘要18`, `摘要19`, `摘要20`, `緊急時施設療養日合計点数`) VALUES (?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter takes its value from the DataRow column named by the last argument,
            ' and it reads the row's current version. A size of 0 lets the size follow the value.
            ' Every parameter in this table is declared WChar, including the day counts and point
            ' fields, so a change to a column's type has to be made here as well.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("交換情報識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "交換情報識別番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("レコード種別コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "レコード種別コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("証記載保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "証記載保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時施設療養情報レコード順次番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時施設療養情報レコード順次番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時傷病名3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時傷病名3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始年月日1", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始年月日1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始年月日2", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始年月日2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療開始年月日3", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療開始年月日3"))
            ' 往診日数 and 通院日数 are day counts, but they are still sent as WChar like the text columns
            ' around them.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("往診日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "往診日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("往診医療機関名", Global.System.Data.OleDb.OleDbType.WChar, 0, "往診医療機関名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通院日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "通院日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通院医療機関名", Global.System.Data.OleDb.OleDbType.WChar, 0, "通院医療機関名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理単位数", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療管理単位数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療管理日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時治療管理小計", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時治療管理小計"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("リハビリテーション点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "リハビリテーション点数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("処置点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "処置点数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("手術点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "手術点数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("麻酔点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "麻酔点数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("放射線治療点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "放射線治療点数"))
            ' The 20 摘要 parameters, from 摘要1 to 摘要20, follow the treatment point fields. Their
            ' order matches the order of the 摘要 columns in the INSERT text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要1", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要2", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要3", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要4", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要4"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要5", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要5"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要6", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要6"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要7", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要7"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要8", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要8"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要9", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要9"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要10", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要10"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要11", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要11"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要12", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要12"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要13", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要13"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要14", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要14"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要15", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要15"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要16", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要16"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要17", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要17"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要18", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要18"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要19", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要19"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("摘要20", Global.System.Data.OleDb.OleDbType.WChar, 0, "摘要20"))
            ' This is the 46th parameter, and it pairs with the last ? marker. A column added to
            ' the INSERT needs a parameter in the same position.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時施設療養日合計点数", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時施設療養日合計点数"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Connection reaches this only while its field is still Nothing, so an instance
            ' creates at most one default connection.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The string comes from the application settings. DataAdapter.Fill and Update open a
            ' closed connection and close it again themselves, so nothing here opens it.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報DataTable) As Integer
            ' Example: the table holds 5 rows and the query returns 3. With ClearBeforeFill True,
            ' the table ends with 3 rows and Fill returns 3. With it False, the 3 rows are added
            ' to the existing 5. If the table has a primary key, matching rows are refreshed
            ' instead of duplicated.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DataAdapter.Fill returns the number of rows it added or refreshed, not the final row
            ' count of the table.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報DataTable) As Integer
            ' Only rows in the Added state go through the InsertCommand. Unchanged rows are
            ' skipped. The return value is the number of rows written.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The table is found by this name through the adapter's default table mapping. If the
            ' DataSet has no table by that name, DataAdapter.Update throws an
            ' InvalidOperationException.
            Return Me.Adapter.Update(dataSet, "緊急時施設療養情報")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are written in array order through the same INSERT. An empty array writes
            ' nothing and returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
