' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 級地区分1,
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
    Partial Public Class 級地区分1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Left as Nothing until Adapter is first read. The adapter then keeps its SELECT and
        ''' INSERT commands for every later Fill and Update.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' The one connection both commands use. It is created on demand, and the adapter opens and
        ''' closes it around each call when it is closed beforehand.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Starts False as a Boolean, and the constructor sets it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Makes clearing the default, so repeated Fill calls do not pile up copies of the same
        ''' rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read builds the adapter through InitAdapter. Because that reads Connection,
        ''' the connection may be created here as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Reading builds a connection from settings when none exists. Writing replaces it and
        ''' rebinds whichever commands are already built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Set first so that, if the adapter is built in the next line, InitAdapter takes
                ' this connection through the getter and no settings-based connection is made.
                Me._connection = value
                ' With only SELECT and INSERT commands created, these two checks rebind all of
                ' them.
                If (Not (Me.Adapter.SelectCommand) Is Nothing) Then
                    Me.Adapter.SelectCommand.Connection = value
                End If
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' When True, Fill clears the table first. When False, fetched rows join those already
        ''' held.
        ''' </summary>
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
        
        ''' <summary>
        ''' Sets up a SELECT over all 41 columns and a positional INSERT of the same 41 columns. No
        ''' update or delete command is built, so only rows added to the DataTable can be saved.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' Reads every row, with no filter. 級地区分 comes first and サービス種類 last, with the price
            ' columns between them. Names with underscores, such as those ending in _単価, are the
            ' column names as stored.
            Me._adapter.SelectCommand.CommandText = "SELECT 級地区分, 居宅療養管理指導単価, 福祉用具貸与単価, 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所介護単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単"& _ 
                "価, 介護福祉施設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 認知症対応型共同生活介護_短期利用以外_単価, 介護予防特定施設入所者生活介護単価, 介護予防訪問"& _ 
                "介護単価, 介護予防訪問入浴介護単価, 介護予防訪問看護単価, 介護予防訪問リハビリテーション単価, 介護予防通所介護単価, 介護予防通所リハビリテーション単価, 介護予防福祉用具貸与単価, 介護予防"& _ 
                "短期入所生活介護単価, 介護予防短期入所療養介護_保健施設_単価, 介護予防短期入所療養介護_病院_単価, 介護予防居宅療養管理指導単価, 介護予防認知症対応型共同生活介護_短期利用以外_単価, 特定"& _ 
                "施設入所者生活介護単価, 介護予防支援単価, 介護予防認知症対応型共同生活介護_短期利用_単価, 夜間対応型訪問介護単価, 認知症対応型通所介護単価, 小規模多機能型居宅介護単価, 介護予防認知症対応"& _ 
                "型通所介護単価, 介護予防小規模多機能型居宅介護単価, 地域密着型介護福祉施設入所者生活介護単価, 地域密着型特定施設入所者生活介護単価, 認知症対応型共同生活介護_短期利用_単価, サービス種類 F"& _ 
                "ROM 級地区分1"
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OleDb fills each ? by position. The column list here, its placeholders and the 41
            ' Parameters.Add calls below must keep one order. For example, moving サービス種類 to the
            ' front in this text alone would send the 級地区分 value into サービス種類 and shift every price
            ' by one column.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `級地区分1` (`級地区分`, `居宅療養管理指導単価`, `福祉用具貸与単価`, `居宅介護支援単価`, `訪問看護単価`, `訪問リハビリ単価`, `通所介護単価`, `"& _ 
                "通所リハビリ単価`, `短期入所生活介護単価`, `短期入所療養単価`, `介護福祉施設単価`, `介護保険施設単価`, `介護療養施設単価`, `訪問介護単価`, `訪問入浴介護単価`, `認知症対"& _ 
                "応型共同生活介護_短期利用以外_単価`, `介護予防特定施設入所者生活介護単価`, `介護予防訪問介護単価`, `介護予防訪問入浴介護単価`, `介護予防訪問看護単価`, `介護予防訪問リハビリテーシ"& _ 
                "ョン単価`, `介護予防通所介護単価`, `介護予防通所リハビリテーション単価`, `介護予防福祉用具貸与単価`, `介護予防短期入所生活介護単価`, `介護予防短期入所療養介護_保健施設_単価`, "& _ 
                "`介護予防短期入所療養介護_病院_単価`, `介護予防居宅療養管理指導単価`, `介護予防認知症対応型共同生活介護_短期利用以外_単価`, `特定施設入所者生活介護単価`, `介護予防支援単価`, `"& _ 
                "介護予防認知症対応型共同生活介護_短期利用_単価`, `夜間対応型訪問介護単価`, `認知症対応型通所介護単価`, `小規模多機能型居宅介護単価`, `介護予防認知症対応型通所介護単価`, `介護予防"& _ 
                "小規模多機能型居宅介護単価`, `地域密着型介護福祉施設入所者生活介護単価`, `地域密着型特定施設入所者生活介護単価`, `認知症対応型共同生活介護_短期利用_単価`, `サービス種類`) VALU"& _ 
                "ES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Only this first parameter and the last are text. Size 0 lets the size follow each
            ' value, and the fourth argument names the DataTable column read for every inserted
            ' row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("級地区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "級地区分"))
            ' This and the following price parameters through 573 are bound as Currency, which
            ' .NET handles as Decimal. Each DataTable value must convert to Decimal: 10.72 is sent
            ' as exactly 10.72, and DBNull is sent as NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "居宅療養管理指導単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "福祉用具貸与単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "居宅介護支援単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問看護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハビリ単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問リハビリ単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "通所介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハビリ単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "通所リハビリ単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "短期入所生活介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "短期入所療養単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護福祉施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護福祉施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護保険施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護保険施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護療養施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問入浴介護単価"))
            ' The parameter name matches the column name underscores and all, and the source
            ' column must carry the same name in the DataTable.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護_短期利用以外_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "認知症対応型共同生活介護_短期利用以外_単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入所者生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防特定施設入所者生活介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防訪問介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問入浴介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防訪問入浴介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問看護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防訪問看護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問リハビリテーション単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防訪問リハビリテーション単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防通所介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所リハビリテーション単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防通所リハビリテーション単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防福祉用具貸与単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防福祉用具貸与単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防短期入所生活介護単価"))
            ' Two separate columns, one ending _保健施設_単価 and one ending _病院_単価, each have their own
            ' parameter. They must keep this order, matching the column list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護_保健施設_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防短期入所療養介護_保健施設_単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護_病院_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防短期入所療養介護_病院_単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防居宅療養管理指導単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防居宅療養管理指導単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護_短期利用以外_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防認知症対応型共同生活介護_短期利用以外_単価"))
            ' 特定施設入所者生活介護単価 sits here, after the 介護予防 prices, in both the column list and this
            ' parameter list. Position, not naming, decides where the value lands.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "特定施設入所者生活介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防支援単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防支援単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護_短期利用_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防認知症対応型共同生活介護_短期利用_単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "夜間対応型訪問介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "認知症対応型通所介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("小規模多機能型居宅介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "小規模多機能型居宅介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型通所介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防認知症対応型通所介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防小規模多機能型居宅介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護予防小規模多機能型居宅介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護福祉施設入所者生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "地域密着型介護福祉施設入所者生活介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入所者生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "地域密着型特定施設入所者生活介護単価"))
            ' This is the 40th parameter and the last Currency one. It pairs with the 40th
            ' placeholder and 認知症対応型共同生活介護_短期利用_単価.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護_短期利用_単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "認知症対応型共同生活介護_短期利用_単価"))
            ' サービス種類 is the last column in both the SELECT and the INSERT, so this WChar parameter
            ' must stay 41st, matching the final ?.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス種類", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス種類"))
        End Sub
        
        ''' <summary>
        ''' Builds an unopened connection from the shared settings value. Each adapter instance gets
        ''' its own connection object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Returns the number of rows added or refreshed. For example, with ClearBeforeFill False
        ''' and no primary key on the DataTable, filling a DataTable of 2 rows from 3 stored rows
        ''' leaves 5 and returns 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.級地区分1DataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Passes the table's changes to the adapter and returns the rows written. Only added rows
        ''' have a command here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.級地区分1DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Finds the data set's table named 級地区分1, and throws if the data set holds no table by
        ''' that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "級地区分1")
        End Function
        
        ''' <summary>
        ''' Writes only these rows. Each one's table must contain all 41 source columns named by the
        ''' INSERT parameters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
