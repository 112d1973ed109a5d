' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 介護給付費請求書別紙情報,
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
    Partial Public Class 介護給付費請求書別紙情報TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created lazily by Adapter and held for the life of this component. WithEvents lets a
        ''' Handles clause in this partial class react to events the adapter raises while filling or
        ''' updating.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by the select and insert commands. It stays Nothing until Connection is first
        ''' read or assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Controls whether Fill empties the target table before loading rows; the constructor
        ''' turns it on.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' A new adapter therefore replaces the table's contents on each Fill. Set the flag to
            ' False to accumulate rows across calls.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' This lazy creation ties the adapter's lifetime to first use. Reading Adapter
                ' from the Connection setter also forces InitAdapter to run, if it has not run
                ' yet.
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
                ' If no connection was assigned, one is made on demand from the application
                ' setting. Code that sets Connection before the first Fill or Update bypasses that
                ' setting entirely.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' This assignment must come before the Adapter reads below. An adapter built at
                ' that point picks up this value through Connection, while an adapter that already
                ' exists has its select and insert commands switched over here. A command that was
                ' never created is skipped by the null checks.
                Me._connection = value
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
            ' The SELECT lists the columns explicitly, so Fill loads only these columns and,
            ' having no WHERE clause, reads every row. A column added to the table but not to this
            ' list stays empty in the DataTable.
            Me._adapter.SelectCommand.CommandText = "SELECT 交換情報識別番号, サービス提供年月, 事業所番号, 指定_基準該当等事業所区分コード, 地域区分, サービス種類コード, 施設等の区分コード, 人員配置区分コード, 特別地域加算の有無"& _ 
                ", 緊急時訪問看護加算の有無, 特別管理体制, 機能訓練体制の有無, 食事提供体制の有無, 入浴介助加算の有無, 特別入浴介助加算の有無, リハビリテーション体制の有無, 基準省令附則, 常勤専従医師"& _ 
                "配置の有無, 看護職員等勤務条件基準, 平成10年省令, 医師の配置, 精神科医師定期診療の有無, 夜間勤務条件, 認知症専門棟の有無, 食事管理の状況, 特別食提供の有無, 送迎体制, 職員の欠員の"& _ 
                "状況, 生活保護法による指定の有無 FROM 介護給付費請求書別紙情報"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Identifiers in the INSERT are backquoted. Each ? is a positional placeholder filled
            ' by the parameter added at the same position, so the column list here and the
            ' Parameters.Add sequence below must stay in the same order.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `介護給付費請求書別紙情報` (`交換情報識別番号`, `サービス提供年月`, `事業所番号`, `指定_基準該当等事業所区分コード`, `地域区分`, `サービス種類コード`"& _ 
                ", `施設等の区分コード`, `人員配置区分コード`, `特別地域加算の有無`, `緊急時訪問看護加算の有無`, `特別管理体制`, `機能訓練体制の有無`, `食事提供体制の有無`, `入浴介助加算"& _ 
                "の有無`, `特別入浴介助加算の有無`, `リハビリテーション体制の有無`, `基準省令附則`, `常勤専従医師配置の有無`, `看護職員等勤務条件基準`, `平成10年省令`, `医師の配置`, `"& _ 
                "精神科医師定期診療の有無`, `夜間勤務条件`, `認知症専門棟の有無`, `食事管理の状況`, `特別食提供の有無`, `送迎体制`, `職員の欠員の状況`, `生活保護法による指定の有無`) VA"& _ 
                "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter is bound as WChar with size 0, so its size follows the value. Its
            ' source column name tells Update which DataTable column to read from each added row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("交換情報識別番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "交換情報識別番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("指定_基準該当等事業所区分コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "指定_基準該当等事業所区分コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "地域区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス種類コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("施設等の区分コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "施設等の区分コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("人員配置区分コード", Global.System.Data.OleDb.OleDbType.WChar, 0, "人員配置区分コード"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別地域加算の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "特別地域加算の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時訪問看護加算の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "緊急時訪問看護加算の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別管理体制", Global.System.Data.OleDb.OleDbType.WChar, 0, "特別管理体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("機能訓練体制の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "機能訓練体制の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事提供体制の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "食事提供体制の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入浴介助加算の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "入浴介助加算の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別入浴介助加算の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "特別入浴介助加算の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("リハビリテーション体制の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "リハビリテーション体制の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("基準省令附則", Global.System.Data.OleDb.OleDbType.WChar, 0, "基準省令附則"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("常勤専従医師配置の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "常勤専従医師配置の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("看護職員等勤務条件基準", Global.System.Data.OleDb.OleDbType.WChar, 0, "看護職員等勤務条件基準"))
            ' This parameter and its source column use the same name as the INSERT column list,
            ' 平成10年省令, so the positional order keeps lining up from here on.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("平成10年省令", Global.System.Data.OleDb.OleDbType.WChar, 0, "平成10年省令"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医師の配置", Global.System.Data.OleDb.OleDbType.WChar, 0, "医師の配置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("精神科医師定期診療の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "精神科医師定期診療の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間勤務条件", Global.System.Data.OleDb.OleDbType.WChar, 0, "夜間勤務条件"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症専門棟の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "認知症専門棟の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事管理の状況", Global.System.Data.OleDb.OleDbType.WChar, 0, "食事管理の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別食提供の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "特別食提供の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("送迎体制", Global.System.Data.OleDb.OleDbType.WChar, 0, "送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("職員の欠員の状況", Global.System.Data.OleDb.OleDbType.WChar, 0, "職員の欠員の状況"))
            ' This is the last parameter, matching the last column in the INSERT list. Adding a
            ' column requires a new parameter at the matching position, or every later value
            ' shifts by one.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生活保護法による指定の有無", Global.System.Data.OleDb.OleDbType.WChar, 0, "生活保護法による指定の有無"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The setting is read only when the connection is first created, so a change to it
            ' afterwards does not reach an existing instance.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報DataTable) As Integer
            ' Example: the table holds ten rows and the database holds four. With clearing on, the
            ' table ends with four rows and Fill returns 4. With clearing off and no primary key
            ' on the table, the four fetched rows are appended, for fourteen rows in all. Passing
            ' Nothing fails at Clear while clearing is on.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards. The
            ' returned count is the number of rows the adapter added or refreshed in the table.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報DataTable) As Integer
            ' Only rows in the Added state can be written, since just an insert command exists.
            ' The adapter throws on Modified or Deleted rows. Two added rows lead to two INSERT
            ' executions and a return of 2, after which those rows are Unchanged.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' The DataSet table is looked up by this name, which must match the table name the
            ' typed DataSet uses. The adapter throws if no table of that name is found.
            Return Me.Adapter.Update(dataSet, "介護給付費請求書別紙情報")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Rows may come from any table whose columns carry the parameter source names. The
            ' same Added-only rule applies, and an empty array returns 0 without touching the
            ' database.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
