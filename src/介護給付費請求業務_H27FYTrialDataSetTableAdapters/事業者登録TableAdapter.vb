' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 事業者登録,
' in the style of the generated TableAdapter pieces beside this file.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    Partial Public Class 事業者登録TableAdapter
        
        ''' <summary>
        ''' Builds, on first use, an OleDb data adapter for the 事業者登録 table, with an insert command
        ''' that writes one DataRow by binding each listed column to a positional parameter.
        ''' Adapter, Connection and CommandCollection are all lazy. Reading Adapter runs
        ''' InitAdapter, which reads Connection, which runs InitConnection if no connection is held
        ''' yet. Assigning Connection stores the value first and then pushes it to the insert
        ''' command and to every non-null command in CommandCollection, so they all share one
        ''' connection. _adapter is declared WithEvents, so this class can attach Handles clauses to
        ''' the adapter's events.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill. Like any Boolean field it starts as False, and the
        ''' constructor then sets it to True, so a new adapter object reports True until a caller
        ''' assigns the property.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' The constructor runs the base constructor and then sets ClearBeforeFill through its
        ''' setter. It opens and creates nothing. The connection, the adapter and the command array
        ''' are built later, on the first read of Connection, Adapter or CommandCollection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Without this assignment the flag would keep the Boolean default of False. The setter
            ' only stores the value, so going through the property has the same effect as writing
            ' the field.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The Adapter getter creates the OleDbDataAdapter on the first read and returns that same
        ''' instance on every later read. Protected Friend scope lets derived classes and code in
        ''' the same assembly reach the adapter directly. Even a read-only use from there triggers
        ''' InitAdapter and, through it, possibly InitConnection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Once _adapter is set, this test is never true again for the object. The insert
                ' command text and its parameter list are therefore built once per adapter object,
                ' not on every access.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                ' Callers receive the live adapter, so changes they make to its commands affect
                ' every later Update through this object.
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The Connection getter creates a connection on the first read through InitConnection and
        ''' keeps returning the stored one afterwards. Friend scope limits callers to the same
        ''' assembly. The setter spreads a new value to every command this class holds at that
        ''' moment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' InitAdapter reads this property while it builds the insert command. The first
                ' Adapter access can therefore be what runs InitConnection, even when no caller
                ' asked for the connection.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before Me.Adapter is touched below, and that order
                ' matters. If the adapter has not been built yet, that access runs InitAdapter,
                ' whose read of Connection now finds this new value instead of calling
                ' InitConnection. The freshly built insert command therefore already carries the
                ' connection passed in, and no second connection is created.
                Me._connection = value
                ' Me.Adapter cannot be Nothing after its getter runs. However, code holding the
                ' adapter through the Protected Friend property can clear its InsertCommand, so
                ' the command's presence is checked before the connection is copied onto it.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                ' The loop walks CommandCollection by index. The first read of the property builds
                ' the array through InitCommandCollection. Each pass re-reads the property, which
                ' returns the same array once it exists, so the length is stable for the whole
                ' loop.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' Empty slots are skipped rather than failing. Example: with an array of
                    ' length 3 whose element 1 is Nothing, i takes the values 0, 1 and 2, elements
                    ' 0 and 2 get the new connection, and the loop ends when i reaches 3. With an
                    ' array of length 0 the body never runs.
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        ' The CType converts to the array's own element type, so for a non-null
                        ' element it cannot fail. It only makes the assignment target explicit.
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' The CommandCollection getter builds its array on the first read and then hands back that
        ''' same array object by reference. The Connection setter visits the elements only at the
        ''' moment it runs. A derived class that later puts a new command into a slot must therefore
        ''' give that command a connection itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                ' The laziness works the same way as in Adapter and Connection. After the first
                ' read, InitCommandCollection is not called again by this getter for the same
                ' object.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' ClearBeforeFill is a plain stored flag. The getter and setter read and write
        ''' _clearBeforeFill with no checks or side effects, and nothing else in this file reads it.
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
        ''' InitAdapter creates the adapter and gives it an insert command: a text statement that
        ''' names each column of 事業者登録 explicitly and takes every value from a positional
        ''' placeholder. When Update runs over a DataTable through this adapter, rows in the Added
        ''' state are sent through this command. Each parameter reads its value from the row column
        ''' named by its SourceColumn. 222 Add calls follow: 191 Integer, 16 Currency, 14 WChar and
        ''' 1 Boolean.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Nothing is replaced here, because InitAdapter is only reached while _adapter is
            ' still Nothing.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' The insert command is created empty. Its connection, text, type and parameters are
            ' filled in by the statements that follow, before the method returns and before any
            ' caller can get the adapter.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Connection here may run InitConnection. If the Connection setter is what led
            ' to this call, the value it just stored is used instead.
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Column names are wrapped in backticks, which the Jet/ACE SQL dialect accepts as
            ' identifier quotes. The VALUES list holds only ? markers, which OleDb binds by
            ' position, never by name: the Nth marker takes the Nth entry in Parameters. The text
            ' is joined with & across source lines, and several breaks fall inside a column name,
            ' for example 介護老人福祉施設割 and 引率. An edit near a break must keep both halves. Any column
            ' added, removed or moved here needs the same change at the same place among the Add
            ' calls.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `事業者登録` (`整理番号`, `居宅サービス事業者`, `居宅サービス事業所番号`, `代表者名`, `郵便番号`, `所在地`, `連絡先`, `FAX`, `級地区分`"& _ 
                ", `サービス識別`, `法人等種別`, `訪問介護割引率`, `訪問入浴割引率`, `通所介護割引率`, `短期入所生活割引率`, `痴呆対応型割引率`, `特定施設割引率`, `介護老人福祉施設割"& _ 
                "引率`, `基準該当事業所の介護報酬`, `居宅療養管理指導単価`, `福祉用具貸与単価`, `居宅介護支援単価`, `訪問看護単価`, `訪問リハビリ単価`, `通所リハビリ単価`, `短期入所生活"& _ 
                "介護単価`, `短期入所療養単価`, `介護福祉施設単価`, `介護保険施設単価`, `介護療養施設単価`, `訪問介護単価`, `訪問入浴介護単価`, `通所介護単価`, `痴呆対応型共同生活介護単"& _ 
                "価`, `特定施設入所者生活介護単価`, `サービス提供年月`, `表示`, `訪問介護`, `訪問入浴介護`, `訪問看護`, `訪問リハビリテーション`, `通所介護`, `通所リハビリテーション"& _ 
                "`, `福祉用具貸与`, `短期入所生活介護`, `短期入所療養介護_保健`, `短期入所療養介護_医療施設等`, `介護予防短期入所生活介護`, `介護予防短期入所療養介護_保健`, `介護予防短期"& _ 
                "入所療養介護_医療施設等`, `居宅療養管理指導`, `認知症対応型共同生活介護`, `特定施設入居者生活介護`, `介護予防居宅療養管理指導`, `介護予防特定施設入居者生活介護`, `地域密着型特"& _ 
                "定施設入居者生活介護`, `介護予防認知症対応型共同生活介護`, `認知症対応型共同生活介護_短期利用型`, `介護予防認知症対応型共同生活介護_短期利用型`, `特定福祉用具販売`, `住宅改修`,"& _ 
                " `居宅介護支援`, `特定介護予防福祉用具販売`, `介護予防住宅改修`, `介護予防支援`, `介護老人福祉施設サービス`, `介護老人保健施設サービス`, `介護療養型医療施設サービス`, `地"& _ 
                "域密着型介護老人福祉施設`, `特定入所者介護サービス等`, `介護予防訪問介護`, `介護予防訪問入浴介護`, `介護予防訪問看護`, `介護予防訪問リハビリテーション`, `介護予防通所介護`, "& _ 
                "`介護予防通所リハビリテーション`, `介護予防福祉用具貸与`, `夜間対応型訪問介護`, `認知症対応型通所介護`, `小規模多機能型居宅介護`, `介護予防認知症対応型通所介護`, `介護予防小規"& _ 
                "模多機能型居宅介護`, `その他_市町村特別給付等`, `実施年月`, `訪問介護施設等の区分`, `訪問介護特別地域加算`, `訪問入浴介護特別地域加算`, `訪問看護施設等の区分`, `訪問看護特"& _ 
                "別地域加算`, `訪問看護緊急時訪問看護加算`, `訪問看護特別管理体制`, `訪問リハ施設等の区分`, `通所介護施設等の区分`, `通所介護機能訓練指導体制`, `通所介護食事提供体制`, `通所"& _ 
                "介護入浴介助体制`, `通所介護特別入浴介助体制`, `通所介護送迎体制`, `通所リハ施設等の区分`, `通所リハ食事提供体制`, `通所リハ入浴介助体制`, `通所リハ特別入浴介助体制`, `通所"& _ 
                "リハ送迎体制`, `福祉用具貸与特別地域加算`, `短期入所生活介護施設等の区分`, `短期入所療養介護老健施設等の区分`, `短期入所療養介護診療所等施設等の区分`, `特定施設入所者生活介護施設等"& _ 
                "の区分`, `介護老人福祉施設施設等の区分`, `介護老人保健施設施設等の区分`, `介護療養型医療施設施設等の区分`, `介護予防訪問看護施設等の区分`, `介護予防訪問リハ施設等の区分`, `介護"& _ 
                "予防短期入所生活介護施設等の区分`, `介護予防短期入所療養老健施設等の区分`, `介護予防短期入所療養診療所等施設等の区分`, `介護予防特定施設入居者介護施設等の区分`, `夜間対応型訪問介護施設"& _ 
                "等の区分`, `認知症対応型通所介護施設等の区分`, `認知症対応型通所介護入浴介助加算`, `地域密着型特定施設入居者介護施設等の区分`, `地域密着型介護老人福祉施設施設等の区分`, `地域密着型"& _ 
                "福祉施設精神科医師定期的診療指導`, `地域密着型特定施設入居者介護機能訓練指導体制`, `介護予防認知症対応型通所介護施設等の区分`, `通所介護人員配置区分`, `短期入所生活介護人員配置区分`,"& _ 
                " `短期入所生活介護機能訓練指導体制`, `短期入所生活介護夜間勤務条件基準`, `短期入所生活介護送迎体制`, `短期入所療養介護病院療養型人員配置区分`, `短期入所療養介護診療所療養型人員配置区"& _ 
                "分`, `短期入所療養介護認知症疾患型人員配置区分`, `短期入所療養介護ユニット型認知症疾患型人員配置区分`, `短期入所療養介護病院経過型人員配置区分`, `短期入所療養介護老健リハビリ加算状況体"& _ 
                "制`, `短期入所療養介護老健人員配置区分`, `短期入所療養介護老健痴呆専門棟`, `短期入所療養介護老健送迎体制`, `短期入所療養介護施設等の区分`, `短期入所療養介護病院療養型施設等の区分`"& _ 
                ", `短期入所療養介護病院療養型療養環境基準`, `短期入所療養介護病院療養型医師の配置基準`, `短期入所療養介護病院療養型夜間勤務条件基準`, `短期入所療養介護病院療養型送迎体制`, `短期入所"& _ 
                "療養介護診療所療養型療養環境基準`, `短期入所療養介護診療所療養型送迎体制`, `短期入所療養介護痴呆疾患型人員配置区分`, `短期入所療養介護痴呆疾患型送迎体制`, `短期入所療養介護ユニット型認"& _ 
                "知症疾患型送迎体制`, `短期入所療養介護療養環境基準`, `短期入所療養介護医師の配置基準`, `短期入所療養介護夜間勤務条件基準`, `短期入所療養介護送迎体制`, `介護療養型医療施設病院療養型"& _ 
                "人員配置区分`, `介護療養型医療施設診療所型人員配置区分`, `介護療養型医療施設認知症疾患型人員配置区分`, `介護療養型医療施設ユニット型認知症疾患型人員配置区分`, `介護療養型医療施設病院経"& _ 
                "過型人員配置区分`, `特定施設入居者生活介護有料老人ホーム人員配置区分`, `特定施設入居者生活介護軽費老人ホーム人員配置区分`, `特定施設入居者生活介護養護老人ホーム人員配置区分`, `特定施設"& _ 
                "入居者生活介護高齢者専用賃貸住宅人員配置区分`, `介護予防短期入所療養介護病院療養型人員配置区分`, `介護予防短期入所療養介護診療所療養型人員配置区分`, `介護予防短期入所療養介護診認知症疾患型"& _ 
                "人員配置区分`, `介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分`, `介護予防短期入所療養介護病院経過型人員配置区分`, `介護予防特定施設入居者生活介護有料老人ホーム人員配置区分`,"& _ 
                " `介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分`, `介護予防特定施設入居者生活介護養護老人ホーム人員配置区分`, `介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分`, `"& _ 
                "地域密着型介護老人福祉施設人員配置区分`, `地域密着型介護老人福祉施設機能訓練体制`, `地域密着型介護老人福祉施設常勤専従医師配置`, `地域密着型介護老人福祉施設精神科医師定期的診療指導`, `"& _ 
                "地域密着型介護老人福祉施設夜間勤務条件基準`, `介護療養型医療施設療養型環境基準`, `介護療養型医療施設療養型医師の配置基準`, `介護療養型医療施設療養型夜間勤務条件基準`, `介護療養型診療所"& _ 
                "施設療養型環境基準`, `特定施設入居者生活介護機能訓練指導体制`, `居宅介護支援特別地域加算`, `介護老人福祉施設機能訓練指導体制`, `介護老人福祉施設常勤専従医師配置`, `介護老人福祉施設"& _ 
                "精神科医師定期的療養指導`, `介護老人福祉施設夜間勤務条件基準`, `介護老人保健施設リハビリの加算の状況`, `介護老人保健施設痴呆専門棟`, `特別地域加算`, `緊急時訪問看護加算`, `特別"& _ 
                "管理体制`, `機能訓練体制`, `食事提供体制`, `入浴介助体制`, `送迎体制`, `常勤専従医師配置`, `医師の配置基準`, `精神科医師定期的療養指導`, `夜間勤務条件`, `食事管理の"& _ 
                "状況`, `特別食の提供の有無`, `生活保護法による指定`, `リハビリ提供体制`, `個別リハビリ提供体制指導管理`, `別リハビリ提供体制理学療法Ⅰ`, `別リハビリ提供体制理学療法Ⅱ`, `個"& _ 
                "別リハビリ提供体制作業療法`, `個別リハビリ提供体制言語聴覚療法`, `別リハビリ提供体制その他`, `準省令附則`, `平成10年省令`, `医師の欠員による減算`, `看護職員の欠員による減算`"& _ 
                ", `理学療法士の欠員による減算`, `作業療法士の欠員による減算`, `介護職員の欠員による減算`, `介護支援専門員の欠員による減算`, `介護従業者の欠員による減算`, `言語聴覚士の欠員による"& _ 
                "減算`, `看護職員等勤務条件基準`, `メールアドレス`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?)"
            ' CommandType.Text makes OleDb send CommandText as an SQL statement, not treat it as a
            ' table or procedure name.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' First parameter: it fills the first ? and must stay first. Each OleDbParameter here
            ' is built from a name, a provider type, a size of 0 and a SourceColumn. The name is
            ' always the column name, but binding ignores it. Update uses SourceColumn to pick the
            ' value from the DataRow. The direction stays the default Input, so nothing is read
            ' back into the row after the insert. 整理番号 is bound as Integer, a 32-bit signed value
            ' from -2,147,483,648 to 2,147,483,647.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            ' WChar parameters carry Unicode strings. With a size of 0 on an input parameter,
            ' OleDb takes the length from the value itself, so these parameters set no length
            ' limit. Any such limit comes from the column definition in the database.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス事業者", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス事業者"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("代表者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "代表者名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先"))
            ' A worked check of the positional rule: this is the eighth Add call, so it fills the
            ' eighth ? marker. Counting the SQL list 整理番号, 居宅サービス事業者, 居宅サービス事業所番号, 代表者名, 郵便番号,
            ' 所在地, 連絡先, FAX also lands on FAX, so the two sequences agree at this point.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FAX", Global.System.Data.OleDb.OleDbType.WChar, 0, "FAX"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("級地区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "級地区分"))
            ' If the Add call for サービス識別 were dropped, every later value would move one marker to
            ' the left. The 法人等種別 value would land in the サービス識別 column, each following value
            ' would land one column early, and the last marker would be left with no value, so the
            ' insert would not run.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス識別", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス識別"))
            ' 法人等種別 closes the first run of WChar parameters, which began at 居宅サービス事業者 and has ten
            ' members.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("法人等種別", Global.System.Data.OleDb.OleDbType.WChar, 0, "法人等種別"))
            ' The seven columns whose names end in 割引率 start here. All are bound as Integer, the
            ' same 32-bit type as 整理番号, so the DataTable columns behind them should hold whole
            ' numbers or DBNull.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "痴呆対応型割引率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設割引率"))
            ' Last of the seven 割引率 Integer parameters. The next one switches back to WChar, so
            ' the declared types follow the column list one entry at a time, not in fixed blocks,
            ' and each must be checked against its own column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設割引率", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設割引率"))
            ' This WChar parameter sits between two numeric runs. The provider sends each value as
            ' the OleDbType declared in its Add call, so this declaration has to agree with the
            ' type of the database column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("基準該当事業所の介護報酬", Global.System.Data.OleDb.OleDbType.WChar, 0, "基準該当事業所の介護報酬"))
            ' The sixteen 単価 columns, from here through 特定施設入所者生活介護単価, are bound as Currency.
            ' OleDb maps Currency to System.Decimal, a decimal fixed-point value, so amounts such
            ' as 10.5 travel as exact decimal digits rather than as binary floating point.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "居宅療養管理指導単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "福祉用具貸与単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "居宅介護支援単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問看護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハビリ単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問リハビリ単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハビリ単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "通所リハビリ単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "短期入所生活介護単価"))
            ' A DBNull in any row column is passed as a database NULL. Whether the insert then
            ' accepts it depends on whether that column of 事業者登録 allows nulls, not on anything in
            ' this method.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "短期入所療養単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護福祉施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護福祉施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護保険施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護保険施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養施設単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "介護療養施設単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "訪問入浴介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "通所介護単価"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("痴呆対応型共同生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "痴呆対応型共同生活介護単価"))
            ' Last of the sixteen Currency parameters. In the SQL list this column is followed by
            ' サービス提供年月, and the next Add call matches that.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護単価", Global.System.Data.OleDb.OleDbType.Currency, 0, "特定施設入所者生活介護単価"))
            ' サービス提供年月 is bound as WChar, not as a date type. The string held in the row is stored
            ' as it is, with no parsing or date check in this command.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("サービス提供年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "サービス提供年月"))
            ' The only Boolean parameter in the list. OleDbType.Boolean carries a .NET Boolean, so
            ' the row's 表示 column should hold True, False or DBNull.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("表示", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "表示"))
            ' A run of 46 Integer parameters starts here, one for each column that follows 表示 in
            ' the SQL list, from 訪問介護 through その他_市町村特別給付等. Every value in this run is sent as a
            ' 32-bit integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護"))
            ' Names containing an underscore, such as 短期入所療養介護_保健, are quoted by backticks in the
            ' SQL and matched here by the same exact spelling in SourceColumn. The DataTable
            ' column must have that identical name for Update to take its value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護_保健", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護_保健"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護_医療施設等", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護_医療施設等"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護_保健", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護_保健"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護_医療施設等", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護_医療施設等"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅療養管理指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防居宅療養管理指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防居宅療養管理指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入居者生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型特定施設入居者生活介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型共同生活介護"))
            ' SourceColumn is matched by exact name. Columns that differ only by a suffix, such as
            ' 認知症対応型共同生活介護 and this _短期利用型 column, are independent: each has its own Add call and
            ' its own slot, and setting one in a DataRow leaves the other untouched.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型共同生活介護_短期利用型", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型共同生活介護_短期利用型"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型共同生活介護_短期利用型", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型共同生活介護_短期利用型"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定福祉用具販売", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定福祉用具販売"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("住宅改修", Global.System.Data.OleDb.OleDbType.[Integer], 0, "住宅改修"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定介護予防福祉用具販売", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定介護予防福祉用具販売"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防住宅改修", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防住宅改修"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防支援", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防支援"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設サービス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保健施設サービス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設サービス", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設サービス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設"))
            ' 特定入所者介護サービス等 sits between the facility service columns and the 介護予防訪問 columns in
            ' both the SQL text and this sequence, so inserting a column near here means finding
            ' the same neighbours in both places.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定入所者介護サービス等", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定入所者介護サービス等"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問入浴介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問入浴介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問看護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問看護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防通所リハビリテーション", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防通所リハビリテーション"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防福祉用具貸与", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防福祉用具貸与"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "小規模多機能型居宅介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型通所介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型通所介護"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防小規模多機能型居宅介護", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防小規模多機能型居宅介護"))
            ' The 46-parameter Integer run that began at 訪問介護 ends here. The next parameter, 実施年月,
            ' is WChar.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("その他_市町村特別給付等", Global.System.Data.OleDb.OleDbType.[Integer], 0, "その他_市町村特別給付等"))
            ' 実施年月 is bound as WChar, like サービス提供年月, so both year-and-month columns travel as
            ' strings with no date conversion in this command.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("実施年月", Global.System.Data.OleDb.OleDbType.WChar, 0, "実施年月"))
            ' From here through 看護職員等勤務条件基準, 137 parameters in a row are Integer. This covers all
            ' the 施設等の区分, 加算, 体制, 人員配置区分, 基準 and 減算 columns. The DataTable columns behind them
            ' must hold values that convert to a 32-bit integer, or DBNull.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問介護特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問介護特別地域加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問入浴介護特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問入浴介護特別地域加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護特別地域加算"))
            ' 訪問看護特別地域加算 and 訪問看護緊急時訪問看護加算 sit next to each other here. Shorter columns named
            ' 特別地域加算 and 緊急時訪問看護加算 also appear near the end of the list. These are four separate
            ' columns, each with its own SourceColumn and its own marker.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護緊急時訪問看護加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護緊急時訪問看護加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問看護特別管理体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問看護特別管理体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("訪問リハ施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "訪問リハ施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護機能訓練指導体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護機能訓練指導体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護食事提供体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護食事提供体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護入浴介助体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護入浴介助体制"))
            ' A positional check: in the SQL list, 通所介護特別入浴介助体制 comes right after 通所介護入浴介助体制 and
            ' right before 通所介護送迎体制, which is exactly the order of these three Add calls.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護特別入浴介助体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護特別入浴介助体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ食事提供体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ食事提供体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ入浴介助体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ入浴介助体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ特別入浴介助体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ特別入浴介助体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所リハ送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所リハ送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("福祉用具貸与特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "福祉用具貸与特別地域加算"))
            ' 短期入所生活介護施設等の区分 opens a block of 施設等の区分 columns. The 介護予防 variants that follow a few
            ' lines later are distinct columns with their own positions, not a second name for the
            ' same column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護診療所等施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護診療所等施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入所者生活介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入所者生活介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保健施設施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問看護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問看護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防訪問リハ施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防訪問リハ施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所生活介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所生活介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養老健施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養老健施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養診療所等施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養診療所等施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間対応型訪問介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間対応型訪問介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護施設等の区分"))
            ' This column, with 加算 in its name, appears in the middle of the 施設等の区分 block. The SQL
            ' list places it in the same spot, between 認知症対応型通所介護施設等の区分 and 地域密着型特定施設入居者介護施設等の区分,
            ' so the order here follows the statement text even where the names do not group
            ' neatly.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認知症対応型通所介護入浴介助加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "認知症対応型通所介護入浴介助加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入居者介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型特定施設入居者介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設施設等の区分"))
            ' This name and 地域密着型介護老人福祉施設精神科医師定期的診療指導, further down, are two different columns
            ' with similar spellings. Each SourceColumn is compared character for character, so
            ' each spelling must stay in step with its own DataTable column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型福祉施設精神科医師定期的診療指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型福祉施設精神科医師定期的診療指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型特定施設入居者介護機能訓練指導体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型特定施設入居者介護機能訓練指導体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防認知症対応型通所介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防認知症対応型通所介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("通所介護人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "通所介護人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護機能訓練指導体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護機能訓練指導体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護夜間勤務条件基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所生活介護送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所生活介護送迎体制"))
            ' The 短期入所療養介護 人員配置区分 columns start here. Each variant has its own column and slot, so
            ' values for different variants are stored independently, even when they are set to
            ' the same number.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護診療所療養型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護診療所療養型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護ユニット型認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護ユニット型認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院経過型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院経過型人員配置区分"))
            ' 短期入所療養介護老健リハビリ加算状況体制 starts a small group of 老健 columns. Their four Add calls keep
            ' the SQL order exactly, with 人員配置区分, 痴呆専門棟 and 送迎体制 following it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健リハビリ加算状況体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健リハビリ加算状況体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健痴呆専門棟", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健痴呆専門棟"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護老健送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護老健送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型施設等の区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型施設等の区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型療養環境基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型療養環境基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型医師の配置基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型医師の配置基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型夜間勤務条件基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護病院療養型送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護病院療養型送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護診療所療養型療養環境基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護診療所療養型療養環境基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護診療所療養型送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護診療所療養型送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護痴呆疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護痴呆疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護痴呆疾患型送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護痴呆疾患型送迎体制"))
            ' A value bound here reaches the database only through this parameter's position. Two
            ' Add calls swapped around this point would still run without error, because both are
            ' Integer, but each value would silently land in the other's column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護ユニット型認知症疾患型送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護ユニット型認知症疾患型送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護療養環境基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護療養環境基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護医師の配置基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護医師の配置基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護夜間勤務条件基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("短期入所療養介護送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "短期入所療養介護送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設病院療養型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設病院療養型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設診療所型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設診療所型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設ユニット型認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設ユニット型認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設病院経過型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設病院経過型人員配置区分"))
            ' The four 特定施設入居者生活介護 人員配置区分 columns appear in the same order as in the SQL text:
            ' 有料老人ホーム, 軽費老人ホーム, 養護老人ホーム, 高齢者専用賃貸住宅. The 介護予防 set a few lines below repeats that
            ' order.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護有料老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護有料老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護軽費老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護軽費老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護養護老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護養護老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護病院療養型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護病院療養型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護診療所療養型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護診療所療養型人員配置区分"))
            ' Like every other parameter, this one is found by position in the statement and by
            ' SourceColumn in the DataRow. Its spelling here has to match both the column name
            ' inside the INSERT text and the DataTable column, character for character.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護診認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護診認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防短期入所療養介護病院経過型人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防短期入所療養介護病院経過型人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護有料老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護有料老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護養護老人ホーム人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護養護老人ホーム人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設人員配置区分", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設人員配置区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設機能訓練体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設機能訓練体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設常勤専従医師配置", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設常勤専従医師配置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設精神科医師定期的診療指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設精神科医師定期的診療指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("地域密着型介護老人福祉施設夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "地域密着型介護老人福祉施設夜間勤務条件基準"))
            ' The 介護療養型医療施設 環境基準, 医師の配置基準 and 夜間勤務条件基準 columns follow in the same order as in the
            ' SQL list, and then 介護療養型診療所施設療養型環境基準 comes next.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設療養型環境基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設療養型環境基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設療養型医師の配置基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設療養型医師の配置基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設療養型夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型医療施設療養型夜間勤務条件基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型診療所施設療養型環境基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護療養型診療所施設療養型環境基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特定施設入居者生活介護機能訓練指導体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特定施設入居者生活介護機能訓練指導体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅介護支援特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅介護支援特別地域加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設機能訓練指導体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設機能訓練指導体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設常勤専従医師配置", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設常勤専従医師配置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設精神科医師定期的療養指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設精神科医師定期的療養指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設夜間勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人福祉施設夜間勤務条件基準"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設リハビリの加算の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保健施設リハビリの加算の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設痴呆専門棟", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護老人保健施設痴呆専門棟"))
            ' 特別地域加算 here is separate from the service-specific columns such as 訪問介護特別地域加算 bound
            ' earlier. A row can carry a different value in each, and each is written to its own
            ' column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別地域加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特別地域加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("緊急時訪問看護加算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "緊急時訪問看護加算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別管理体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特別管理体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("機能訓練体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "機能訓練体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事提供体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "食事提供体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入浴介助体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "入浴介助体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("送迎体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "送迎体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("常勤専従医師配置", Global.System.Data.OleDb.OleDbType.[Integer], 0, "常勤専従医師配置"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医師の配置基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "医師の配置基準"))
            ' These shorter names, from 特別地域加算 through 夜間勤務条件, form their own run in the SQL list
            ' after 介護老人保健施設痴呆専門棟. The Add calls repeat that run in the same order.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("精神科医師定期的療養指導", Global.System.Data.OleDb.OleDbType.[Integer], 0, "精神科医師定期的療養指導"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("夜間勤務条件", Global.System.Data.OleDb.OleDbType.[Integer], 0, "夜間勤務条件"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("食事管理の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "食事管理の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("特別食の提供の有無", Global.System.Data.OleDb.OleDbType.[Integer], 0, "特別食の提供の有無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生活保護法による指定", Global.System.Data.OleDb.OleDbType.[Integer], 0, "生活保護法による指定"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("リハビリ提供体制", Global.System.Data.OleDb.OleDbType.[Integer], 0, "リハビリ提供体制"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("個別リハビリ提供体制指導管理", Global.System.Data.OleDb.OleDbType.[Integer], 0, "個別リハビリ提供体制指導管理"))
            ' Ⅰ and Ⅱ in these names are the single-character Roman numeral forms, not the letter
            ' I. SourceColumn matching is exact, so the DataTable column names must use the same
            ' characters.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("別リハビリ提供体制理学療法Ⅰ", Global.System.Data.OleDb.OleDbType.[Integer], 0, "別リハビリ提供体制理学療法Ⅰ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("別リハビリ提供体制理学療法Ⅱ", Global.System.Data.OleDb.OleDbType.[Integer], 0, "別リハビリ提供体制理学療法Ⅱ"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("個別リハビリ提供体制作業療法", Global.System.Data.OleDb.OleDbType.[Integer], 0, "個別リハビリ提供体制作業療法"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("個別リハビリ提供体制言語聴覚療法", Global.System.Data.OleDb.OleDbType.[Integer], 0, "個別リハビリ提供体制言語聴覚療法"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("別リハビリ提供体制その他", Global.System.Data.OleDb.OleDbType.[Integer], 0, "別リハビリ提供体制その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("準省令附則", Global.System.Data.OleDb.OleDbType.[Integer], 0, "準省令附則"))
            ' The 平成10年省令 column is bound as Integer like its neighbours. The digits inside the
            ' name are part of the identifier and need no special quoting beyond the backticks in
            ' the SQL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("平成10年省令", Global.System.Data.OleDb.OleDbType.[Integer], 0, "平成10年省令"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医師の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "医師の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("看護職員の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "看護職員の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("理学療法士の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "理学療法士の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("作業療法士の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "作業療法士の欠員による減算"))
            ' The 欠員による減算 columns run from 医師の欠員による減算 to 言語聴覚士の欠員による減算, in the same order as in
            ' the INSERT text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護職員の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護職員の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援専門員の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護支援専門員の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護従業者の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "介護従業者の欠員による減算"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("言語聴覚士の欠員による減算", Global.System.Data.OleDb.OleDbType.[Integer], 0, "言語聴覚士の欠員による減算"))
            ' 看護職員等勤務条件基準 ends the 137-parameter Integer run that began at 訪問介護施設等の区分.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("看護職員等勤務条件基準", Global.System.Data.OleDb.OleDbType.[Integer], 0, "看護職員等勤務条件基準"))
            ' The last parameter matches the last listed column, メールアドレス, and fills the final ?
            ' before the closing parenthesis. It is WChar like the text columns near the start. A
            ' column appended to the INSERT list needs its Add call after this one, with a
            ' matching ? added at the end of VALUES.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("メールアドレス", Global.System.Data.OleDb.OleDbType.WChar, 0, "メールアドレス"))
        End Sub
        
    End Class
    
End Namespace
