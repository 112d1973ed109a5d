' Loads and saves the 事業者登録 table through OLE DB for the typed DataSet
' 介護給付費請求業務_H27FYTrialDataSet. InitConnection builds a connection from the application's settings,
' and InitCommandCollection builds the one SELECT command, bound to the adapter's connection. Fill
' and GetData both set that command as the Adapter's SelectCommand before reading. The four Update
' overloads pass a whole table, a whole DataSet, one row or an array of rows to the Adapter's
' Update, which writes back each changed row.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class 事業者登録TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Connection object created by InitConnection; it is only configured here, and opening and
        ''' closing are left to the Adapter's Fill and Update calls.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds the adapter's query commands; index 0 is the full-table SELECT that Fill and
        ''' GetData use.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Creates a new OleDbConnection and replaces any earlier one held in _connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the application's default settings instance, so
            ' changing that setting changes the database every later query uses.
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Builds the command array; the command takes whatever Me.Connection returns at the moment
        ''' this runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 0 gives an array of length 1, matching the single query below.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Selects a fixed list of columns from 事業者登録 with no WHERE clause, so every row in the
            ' table is returned; some names are bracketed as quoted identifiers. A column added to
            ' this list must also exist in the typed 事業者登録DataTable to be filled.
            Me._commandCollection(0).CommandText = "SELECT 整理番号, 居宅サービス事業者, 居宅サービス事業所番号, 代表者名, 郵便番号, 所在地, 連絡先, FA"& _ 
                "X, 級地区分, サービス識別, 法人等種別, 訪問介護割引率, 訪問入浴割引率, 通所介護割引率, 短期入所生活割引率, 痴呆対応"& _ 
                "型割引率, 特定施設割引率, 介護老人福祉施設割引率, 基準該当事業所の介護報酬, 居宅療養管理指導単価, 福祉用具貸与単価,"& _ 
                " 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単価, 介護福祉施"& _ 
                "設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 通所介護単価, 痴呆対応型共同生活介護単価, "& _ 
                "特定施設入所者生活介護単価, サービス提供年月, 表示, 訪問介護, 訪問入浴介護, 訪問看護, 訪問リハビリテーション, 通所介護"& _ 
                ", 通所リハビリテーション, 福祉用具貸与, 短期入所生活介護, 短期入所療養介護_保健, 短期入所療養介護_医療施設等, 介護予"& _ 
                "防短期入所生活介護, 介護予防短期入所療養介護_保健, 介護予防短期入所療養介護_医療施設等, 居宅療養管理指導, 認知症対応"& _ 
                "型共同生活介護, 特定施設入居者生活介護, 介護予防居宅療養管理指導, 介護予防特定施設入居者生活介護, 地域密着型特定施設入居"& _ 
                "者生活介護, 介護予防認知症対応型共同生活介護, 認知症対応型共同生活介護_短期利用型, 介護予防認知症対応型共同生活介護_短期"& _ 
                "利用型, 特定福祉用具販売, 住宅改修, 居宅介護支援, 特定介護予防福祉用具販売, 介護予防住宅改修, 介護予防支援, 介護老人福"& _ 
                "祉施設サービス, 介護老人保健施設サービス, 介護療養型医療施設サービス, 地域密着型介護老人福祉施設, 特定入所者介護サービス"& _ 
                "等, 介護予防訪問介護, 介護予防訪問入浴介護, 介護予防訪問看護, 介護予防訪問リハビリテーション, 介護予防通所介護, 介護予防"& _ 
                "通所リハビリテーション, 介護予防福祉用具貸与, 夜間対応型訪問介護, 認知症対応型通所介護, 小規模多機能型居宅介護, 介護予防"& _ 
                "認知症対応型通所介護, 介護予防小規模多機能型居宅介護, その他_市町村特別給付等, 実施年月, 訪問介護施設等の区分, 訪問介護"& _ 
                "特別地域加算, 訪問入浴介護特別地域加算, 訪問看護施設等の区分, 訪問看護特別地域加算, 訪問看護緊急時訪問看護加算, 訪問看"& _ 
                "護特別管理体制, 訪問リハ施設等の区分, 通所介護施設等の区分, 通所介護機能訓練指導体制, 通所介護食事提供体制, 通所介護入"& _ 
                "浴介助体制, 通所介護特別入浴介助体制, 通所介護送迎体制, 通所リハ施設等の区分, 通所リハ食事提供体制, 通所リハ入浴介助体制"& _ 
                ", 通所リハ特別入浴介助体制, 通所リハ送迎体制, 福祉用具貸与特別地域加算, 短期入所生活介護施設等の区分, 短期入所療養介護"& _ 
                "老健施設等の区分, 短期入所療養介護診療所等施設等の区分, 特定施設入所者生活介護施設等の区分, 介護老人福祉施設施設等の区分"& _ 
                ", 介護老人保健施設施設等の区分, 介護療養型医療施設施設等の区分, 介護予防訪問看護施設等の区分, 介護予防訪問リハ施設等の区分"& _ 
                ", 介護予防短期入所生活介護施設等の区分, 介護予防短期入所療養老健施設等の区分, 介護予防短期入所療養診療所等施設等の区分, "& _ 
                "介護予防特定施設入居者介護施設等の区分, 夜間対応型訪問介護施設等の区分, 認知症対応型通所介護施設等の区分, 認知症対応型通"& _ 
                "所介護入浴介助加算, 地域密着型特定施設入居者介護施設等の区分, 地域密着型介護老人福祉施設施設等の区分, 地域密着型福祉施設精"& _ 
                "神科医師定期的診療指導, 地域密着型特定施設入居者介護機能訓練指導体制, 介護予防認知症対応型通所介護施設等の区分, 通所介護"& _ 
                "人員配置区分, 短期入所生活介護人員配置区分, 短期入所生活介護機能訓練指導体制, 短期入所生活介護夜間勤務条件基準, 短期入"& _ 
                "所生活介護送迎体制, 短期入所療養介護病院療養型人員配置区分, 短期入所療養介護診療所療養型人員配置区分, 短期入所療養介護認"& _ 
                "知症疾患型人員配置区分, 短期入所療養介護ユニット型認知症疾患型人員配置区分, 短期入所療養介護病院経過型人員配置区分, 短期"& _ 
                "入所療養介護老健リハビリ加算状況体制, 短期入所療養介護老健人員配置区分, 短期入所療養介護老健痴呆専門棟, 短期入所療養介"& _ 
                "護老健送迎体制, 短期入所療養介護施設等の区分, 短期入所療養介護病院療養型施設等の区分, 短期入所療養介護病院療養型療養環"& _ 
                "境基準, 短期入所療養介護病院療養型医師の配置基準, 短期入所療養介護病院療養型夜間勤務条件基準, 短期入所療養介護病院療養"& _ 
                "型送迎体制, 短期入所療養介護診療所療養型療養環境基準, 短期入所療養介護診療所療養型送迎体制, 短期入所療養介護痴呆疾患型"& _ 
                "人員配置区分, 短期入所療養介護痴呆疾患型送迎体制, 短期入所療養介護ユニット型認知症疾患型送迎体制, 短期入所療養介護療養"& _ 
                "環境基準, 短期入所療養介護医師の配置基準, 短期入所療養介護夜間勤務条件基準, 短期入所療養介護送迎体制, 介護療養型医療施"& _ 
                "設病院療養型人員配置区分, 介護療養型医療施設診療所型人員配置区分, 介護療養型医療施設認知症疾患型人員配置区分, 介護療養型"& _ 
                "医療施設ユニット型認知症疾患型人員配置区分, 介護療養型医療施設病院経過型人員配置区分, 特定施設入居者生活介護有料老人ホー"& _ 
                "ム人員配置区分, 特定施設入居者生活介護軽費老人ホーム人員配置区分, 特定施設入居者生活介護養護老人ホーム人員配置区分, 特定"& _ 
                "施設入居者生活介護高齢者専用賃貸住宅人員配置区分, 介護予防短期入所療養介護病院療養型人員配置区分, 介護予防短期入所療養介"& _ 
                "護診療所療養型人員配置区分, 介護予防短期入所療養介護診認知症疾患型人員配置区分, 介護予防短期入所療養介護ユニット型認知症"& _ 
                "疾患型人員配置区分, 介護予防短期入所療養介護病院経過型人員配置区分, 介護予防特定施設入居者生活介護有料老人ホーム人員配置"& _ 
                "区分, 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分, 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分, "& _ 
                "介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分, 地域密着型介護老人福祉施設人員配置区分, 地域密着型介護老人福"& _ 
                "祉施設機能訓練体制, 地域密着型介護老人福祉施設常勤専従医師配置, 地域密着型介護老人福祉施設精神科医師定期的診療指導, 地域"& _ 
                "密着型介護老人福祉施設夜間勤務条件基準, 介護療養型医療施設療養型環境基準, 介護療養型医療施設療養型医師の配置基準, 介護療"& _ 
                "養型医療施設療養型夜間勤務条件基準, 介護療養型診療所施設療養型環境基準, 特定施設入居者生活介護機能訓練指導体制, 居宅介護"& _ 
                "支援特別地域加算, 介護老人福祉施設機能訓練指導体制, 介護老人福祉施設常勤専従医師配置, 介護老人福祉施設精神科医師定期的療"& _ 
                "養指導, 介護老人福祉施設夜間勤務条件基準, 介護老人保健施設リハビリの加算の状況, 介護老人保健施設痴呆専門棟, 特別地域加算"& _ 
                ", 緊急時訪問看護加算, 特別管理体制, 機能訓練体制, 食事提供体制, 入浴介助体制, 送迎体制, 常勤専従医師配置, 医師の配置基"& _ 
                "準, 精神科医師定期的療養指導, 夜間勤務条件, 食事管理の状況, 特別食の提供の有無, 生活保護法による指定, リハビリ提供体制"& _ 
                ", 個別リハビリ提供体制指導管理, [別リハビリ提供体制理学療法Ⅰ], [別リハビリ提供体制理学療法Ⅱ], 個別リハビリ提供体制作"& _ 
                "業療法, 個別リハビリ提供体制言語聴覚療法, 別リハビリ提供体制その他, 準省令附則, 平成10年省令, 医師の欠員による減算, 看"& _ 
                "護職員の欠員による減算, 理学療法士の欠員による減算, 作業療法士の欠員による減算, 介護職員の欠員による減算, 介護支援専門員"& _ 
                "の欠員による減算, 介護従業者の欠員による減算, 言語聴覚士の欠員による減算, 看護職員等勤務条件基準, メールアドレス FROM "& _ 
                "事業者登録"
            ' Text means the provider runs CommandText as literal SQL rather than as a stored
            ' procedure or table name.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Reads all rows into the caller's table and returns the number of rows the Adapter added
        ''' or refreshed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.事業者登録DataTable) As Integer
            ' The SelectCommand is set on every call, so each read runs command 0 whatever the
            ' Adapter held before.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill True, a table of 3 rows read against a database of 5 ends with
            ' 5 rows and returns 5; with it False, the fetched rows are added to the existing
            ' ones, and rows whose primary key already exists are refreshed instead of duplicated.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' If the connection is closed, DataAdapter.Fill opens it for the read and closes it
            ' again afterwards.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Unlike Fill, always starts from a new empty table, so ClearBeforeFill has no effect here
        ''' and the caller's data is never touched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As 介護給付費請求業務_H27FYTrialDataSet.事業者登録DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As 介護給付費請求業務_H27FYTrialDataSet.事業者登録DataTable = New 介護給付費請求業務_H27FYTrialDataSet.事業者登録DataTable()
            ' The row count returned by Fill is discarded; the caller gets only the filled table.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Writes the table's pending changes and returns the number of rows affected.
        ''' DataAdapter.Update picks insert, update or delete for each row by its RowState and skips
        ''' unchanged rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.事業者登録DataTable) As Integer
            ' By default, a row whose command affects zero rows raises DBConcurrencyException and
            ' stops the remaining writes.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Saves changes from a whole DataSet, limited to the table reached through the 事業者登録
        ''' source mapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' Other tables in the DataSet are not written by this call.
            Return Me.Adapter.Update(dataSet, "事業者登録")
        End Function
        
        ''' <summary>
        ''' Saves a single row by wrapping it in a one-element array for the array-based Update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Returns 0 if the row is unchanged and 1 if its command affects one row.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Saves only the given rows, in array order, and returns the total rows affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' An empty array makes DataAdapter.Update return 0 without running any command.
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
