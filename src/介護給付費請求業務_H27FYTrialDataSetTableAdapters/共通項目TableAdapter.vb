' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the TableAdapter of table 共通項目,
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
    Partial Public Class 共通項目TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Stays Nothing until the Adapter property first reads it and runs InitAdapter, so code in
        ''' this class should reach the adapter through that property. It is declared WithEvents so
        ''' that methods with a Handles clause on it can receive its RowUpdating and RowUpdated
        ''' events.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Holds the one connection that all four commands of the adapter share. InitConnection
        ''' creates it lazily from application settings, or the Connection setter replaces it and
        ''' rebinds the commands.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' When true, Fill empties the target table before loading. This field backs the
        ''' ClearBeforeFill property, and the constructor sets it to true.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' The constructor only sets ClearBeforeFill. No connection or adapter exists yet, so
        ''' creating the component touches no database. Both are built on the first call that
        ''' reaches the Adapter or Connection property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' With this default, Fill discards every row already in the table, including unsaved
            ' edits, before it loads the query result.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Lazy accessor for the data adapter. The first read runs InitAdapter, which builds all
        ''' four commands and, through the Connection property, the connection too. Fill and every
        ''' Update overload go through here, so the commands exist by the time any of them runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Checked on every read. Once the adapter is built, the same adapter and command
                ' objects are reused for all later calls.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Reading this property creates the connection from settings on first use. The connection
        ''' is never opened here, because the data adapter opens a closed connection itself for Fill
        ''' and Update and closes it again afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' Reached either directly or from InitAdapter. Either way, only one connection
                ' object is created, unless the setter replaces it.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before Adapter is touched. If the adapter has not been
                ' built yet, reading Adapter runs InitAdapter, which reads Connection and so picks
                ' up this new value instead of creating a connection from settings.
                Me._connection = value
                ' Each command is rebound only when it is present on the adapter. After this, all
                ' of them point at the connection just assigned, so a later Fill or Update runs
                ' against it rather than against the one in place when InitAdapter ran.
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
        
        ''' <summary>
        ''' Fill reads this switch. Set it to False before calling Fill to keep the rows already in
        ''' the table; the query's rows are then loaded alongside them, or over matching rows where
        ''' the table defines a primary key.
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
        ''' Builds the data adapter and its four commands. The SELECT has no WHERE clause, so Fill
        ''' always loads the whole of 共通項目. The INSERT, UPDATE and DELETE use positional ?
        ''' placeholders, which the OLE DB provider binds strictly by the order of the Parameters
        ''' collection, not by parameter name. That order must therefore match the column order
        ''' written in each SQL text exactly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' A new adapter is created only here, and this method runs only while the field is
            ' Nothing.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection here, rather than the field, triggers InitConnection on first
            ' use. The same read is repeated for each command below, and every read returns the
            ' same object.
            Me._adapter.SelectCommand.Connection = Me.Connection
            ' The query lists the same columns, in the same order, as the INSERT and UPDATE texts
            ' below. A column added to the table must appear in all three texts to be loaded and
            ' saved, and in both parameter lists.
            Me._adapter.SelectCommand.CommandText = "SELECT 公費負担者番号1, 公費負担者番号2, 公費負担者番号3, 公費受給者番号1, 公費受給者番号2, 公費受給者番号3, 保険者番号, 保険者名, 被保険者番号, 整理番号, 氏名, よみ"& _ 
                ", 生年月日, 性別, 郵便番号, 住所, 連絡先TEL, 連絡先FAX, 介護区分, 変更後介護区分, 介護区分変更日, 認定有効期間開始, 認定有効期間終了, 担当者名, メールアドレス, 居宅サ"& _ 
                "ービス計画作成依頼届出月日, 介護支援事業所, 介護支援事業所番号, 介護支援事業所郵便番号, 介護支援事業所所在地, 介護支援事業所連絡先, 居宅サービス計画, 受給開始日, 受給中止日, 非該当,"& _ 
                " 介護保険施設, 医療機関入院, 死亡, その他, 介護老人福祉施設入所, 介護老人保健施設入所, 介護療養型医療施設入院, 入所年月日, 退所年月日, 外泊日数, 主傷病, 入所前の状況, 退所後の"& _ 
                "状況, 保険給付率, 公費給付, 低所得者対策有, 低所得者対策無, 前月までの短期入所利用日数, 日付, 公費日数の割合1, 公費日数の割合2, 公費日数の割合3, 介護の種類, 表示, 認定, 変"& _ 
                "更後認定, 給付, 軽減率, 利用者負担段階 FROM 共通項目"
            ' CommandType.Text makes the provider run the string as SQL rather than treat it as a
            ' stored procedure or table name.
            Me._adapter.SelectCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Backticks delimit each table and column name, all of which are Japanese identifiers
            ' here. The VALUES list holds one ? per listed column, and each ? is filled from the
            ' parameter at the same position in the list below.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `共通項目` (`公費負担者番号1`, `公費負担者番号2`, `公費負担者番号3`, `公費受給者番号1`, `公費受給者番号2`, `公費受給者番号3`, `保険者番号`,"& _ 
                " `保険者名`, `被保険者番号`, `整理番号`, `氏名`, `よみ`, `生年月日`, `性別`, `郵便番号`, `住所`, `連絡先TEL`, `連絡先FAX`, `介護区分`, `変更後介"& _ 
                "護区分`, `介護区分変更日`, `認定有効期間開始`, `認定有効期間終了`, `担当者名`, `メールアドレス`, `居宅サービス計画作成依頼届出月日`, `介護支援事業所`, `介護支援事業所番"& _ 
                "号`, `介護支援事業所郵便番号`, `介護支援事業所所在地`, `介護支援事業所連絡先`, `居宅サービス計画`, `受給開始日`, `受給中止日`, `非該当`, `介護保険施設`, `医療機関入"& _ 
                "院`, `死亡`, `その他`, `介護老人福祉施設入所`, `介護老人保健施設入所`, `介護療養型医療施設入院`, `入所年月日`, `退所年月日`, `外泊日数`, `主傷病`, `入所前の状況"& _ 
                "`, `退所後の状況`, `保険給付率`, `公費給付`, `低所得者対策有`, `低所得者対策無`, `前月までの短期入所利用日数`, `日付`, `公費日数の割合1`, `公費日数の割合2`, `"& _ 
                "公費日数の割合3`, `介護の種類`, `表示`, `認定`, `変更後認定`, `給付`, `軽減率`, `利用者負担段階`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter takes its value from the row column named as its SourceColumn, the
            ' fourth argument. A size of 0 lets the provider take the size from the value itself.
            ' A DBNull in the row is sent as SQL NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号3"))
            ' 保険者番号 and 被保険者番号 are bound as WChar text, while the 公費 numbers above are Integer.
            ' The text columns therefore keep any leading zeros the row holds, and the Integer
            ' ones cannot.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険者番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険者名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            ' 整理番号 is the only column the DELETE and UPDATE commands below match on, so the value
            ' inserted here is what later identifies this row for those commands.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "氏名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("よみ", Global.System.Data.OleDb.OleDbType.WChar, 0, "よみ"))
            ' Every column in this list whose name ends in 日 is bound as WChar, so the adapter
            ' passes whatever string the row holds. The only Date parameter is 日付, further down.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("住所", Global.System.Data.OleDb.OleDbType.WChar, 0, "住所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先TEL", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先TEL"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先FAX", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先FAX"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更後介護区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更後介護区分"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護区分変更日", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護区分変更日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間開始"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間終了"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("担当者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "担当者名"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("メールアドレス", Global.System.Data.OleDb.OleDbType.WChar, 0, "メールアドレス"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画作成依頼届出月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画作成依頼届出月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所郵便番号"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所所在地"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所連絡先"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス計画"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給開始日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給開始日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給中止日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給中止日"))
            ' Boolean parameters send the row's True/False values. Because binding is by position,
            ' swapping two of these adjacent flag parameters would raise no error, yet each flag
            ' would be stored in the other's column.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("非該当", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "非該当"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護保険施設", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護保険施設"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医療機関入院", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "医療機関入院"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("死亡", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "死亡"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("その他", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "その他"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設入所", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人福祉施設入所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設入所", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人保健施設入所"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設入院", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護療養型医療施設入院"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所年月日"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("外泊日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "外泊日数"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("主傷病", Global.System.Data.OleDb.OleDbType.WChar, 0, "主傷病"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所前の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "入所前の状況"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所後の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "退所後の状況"))
            ' Single is a 4-byte floating-point type, so a rate such as 0.9 is stored as its
            ' nearest single-precision value rather than exactly.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "保険給付率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費給付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("低所得者対策有", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "低所得者対策有"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("低所得者対策無", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "低所得者対策無"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("前月までの短期入所利用日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "前月までの短期入所利用日数"))
            ' This is the one Date parameter in the list. The provider sends the row's value as a
            ' date, not as text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日付", Global.System.Data.OleDb.OleDbType.[Date], 0, "日付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合1", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費日数の割合1"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数の割合2"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数の割合3"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護の種類", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護の種類"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("表示", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "表示"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更後認定", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更後認定"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("軽減率", Global.System.Data.OleDb.OleDbType.[Single], 0, "軽減率"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担段階", Global.System.Data.OleDb.OleDbType.WChar, 0, "利用者負担段階"))
            ' The order in which the commands are built does not matter. When Update runs, the
            ' adapter picks the command for each row from that row's RowState.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Rows are matched on 整理番号 alone and no other column is compared. The delete therefore
            ' succeeds whenever a row with that key still exists, whatever else in it has changed
            ' since it was loaded.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `共通項目` WHERE (`整理番号` = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The Original_ prefix is only a label, since placeholders bind by position; the value
            ' still comes from the 整理番号 column.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            ' A deleted row has no Current version, so the key must be read from Original, its
            ' value as loaded or last accepted. For example, a row loaded with 整理番号 5, edited to 7
            ' and then deleted runs DELETE ... WHERE 整理番号 = 5, which still finds the stored row.
            Me._adapter.DeleteCommand.Parameters(0).SourceVersion = Global.System.Data.DataRowVersion.Original
            ' The UPDATE sets every column, 整理番号 included, and locates the row by the key's
            ' original value. A changed key is therefore written to the database.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The SET list follows the INSERT's column order, and one more ? follows in the WHERE
            ' clause. That last placeholder is why the parameter list below has one extra entry at
            ' its end.
            Me._adapter.UpdateCommand.CommandText = "UPDATE `共通項目` SET `公費負担者番号1` = ?, `公費負担者番号2` = ?, `公費負担者番号3` = ?, `公費受給者番号1` = ?, `公費受給者番号2` = ?, `公"& _ 
                "費受給者番号3` = ?, `保険者番号` = ?, `保険者名` = ?, `被保険者番号` = ?, `整理番号` = ?, `氏名` = ?, `よみ` = ?, `生年月日` = ?, `性別"& _ 
                "` = ?, `郵便番号` = ?, `住所` = ?, `連絡先TEL` = ?, `連絡先FAX` = ?, `介護区分` = ?, `変更後介護区分` = ?, `介護区分変更日` = ?, `"& _ 
                "認定有効期間開始` = ?, `認定有効期間終了` = ?, `担当者名` = ?, `メールアドレス` = ?, `居宅サービス計画作成依頼届出月日` = ?, `介護支援事業所` = ?, `介護"& _ 
                "支援事業所番号` = ?, `介護支援事業所郵便番号` = ?, `介護支援事業所所在地` = ?, `介護支援事業所連絡先` = ?, `居宅サービス計画` = ?, `受給開始日` = ?, `受"& _ 
                "給中止日` = ?, `非該当` = ?, `介護保険施設` = ?, `医療機関入院` = ?, `死亡` = ?, `その他` = ?, `介護老人福祉施設入所` = ?, `介護老人保健施設入所"& _ 
                "` = ?, `介護療養型医療施設入院` = ?, `入所年月日` = ?, `退所年月日` = ?, `外泊日数` = ?, `主傷病` = ?, `入所前の状況` = ?, `退所後の状況` = "& _ 
                "?, `保険給付率` = ?, `公費給付` = ?, `低所得者対策有` = ?, `低所得者対策無` = ?, `前月までの短期入所利用日数` = ?, `日付` = ?, `公費日数の割合1` "& _ 
                "= ?, `公費日数の割合2` = ?, `公費日数の割合3` = ?, `介護の種類` = ?, `表示` = ?, `認定` = ?, `変更後認定` = ?, `給付` = ?, `軽減率` ="& _ 
                " ?, `利用者負担段階` = ? WHERE (`整理番号` = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' These 64 parameters mirror the INSERT list entry for entry. Each reads the Current
            ' version of its column and fills the SET placeholders in order.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費負担者番号3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費負担者番号3"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費受給者番号3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費受給者番号3"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険者番号"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "保険者名"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("被保険者番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "被保険者番号"))
            ' This entry fills the SET clause with the row's current 整理番号. The WHERE clause gets
            ' the separate Original_整理番号 parameter added last.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("氏名", Global.System.Data.OleDb.OleDbType.WChar, 0, "氏名"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("よみ", Global.System.Data.OleDb.OleDbType.WChar, 0, "よみ"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("生年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "生年月日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("性別", Global.System.Data.OleDb.OleDbType.WChar, 0, "性別"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "郵便番号"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("住所", Global.System.Data.OleDb.OleDbType.WChar, 0, "住所"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先TEL", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先TEL"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("連絡先FAX", Global.System.Data.OleDb.OleDbType.WChar, 0, "連絡先FAX"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護区分"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更後介護区分", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更後介護区分"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護区分変更日", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護区分変更日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間開始", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間開始"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定有効期間終了", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定有効期間終了"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("担当者名", Global.System.Data.OleDb.OleDbType.WChar, 0, "担当者名"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("メールアドレス", Global.System.Data.OleDb.OleDbType.WChar, 0, "メールアドレス"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画作成依頼届出月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "居宅サービス計画作成依頼届出月日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所番号"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所郵便番号", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所郵便番号"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所所在地", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所所在地"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護支援事業所連絡先", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護支援事業所連絡先"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("居宅サービス計画", Global.System.Data.OleDb.OleDbType.[Integer], 0, "居宅サービス計画"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給開始日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給開始日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("受給中止日", Global.System.Data.OleDb.OleDbType.WChar, 0, "受給中止日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("非該当", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "非該当"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護保険施設", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護保険施設"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("医療機関入院", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "医療機関入院"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("死亡", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "死亡"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("その他", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "その他"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人福祉施設入所", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人福祉施設入所"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護老人保健施設入所", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護老人保健施設入所"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護療養型医療施設入院", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "介護療養型医療施設入院"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "入所年月日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所年月日", Global.System.Data.OleDb.OleDbType.WChar, 0, "退所年月日"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("外泊日数", Global.System.Data.OleDb.OleDbType.[Integer], 0, "外泊日数"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("主傷病", Global.System.Data.OleDb.OleDbType.WChar, 0, "主傷病"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("入所前の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "入所前の状況"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("退所後の状況", Global.System.Data.OleDb.OleDbType.[Integer], 0, "退所後の状況"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("保険給付率", Global.System.Data.OleDb.OleDbType.[Single], 0, "保険給付率"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費給付"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("低所得者対策有", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "低所得者対策有"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("低所得者対策無", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "低所得者対策無"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("前月までの短期入所利用日数", Global.System.Data.OleDb.OleDbType.WChar, 0, "前月までの短期入所利用日数"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("日付", Global.System.Data.OleDb.OleDbType.[Date], 0, "日付"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合1", Global.System.Data.OleDb.OleDbType.[Single], 0, "公費日数の割合1"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合2", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数の割合2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("公費日数の割合3", Global.System.Data.OleDb.OleDbType.[Integer], 0, "公費日数の割合3"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("介護の種類", Global.System.Data.OleDb.OleDbType.WChar, 0, "介護の種類"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("表示", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "表示"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("認定", Global.System.Data.OleDb.OleDbType.WChar, 0, "認定"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("変更後認定", Global.System.Data.OleDb.OleDbType.WChar, 0, "変更後認定"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("給付", Global.System.Data.OleDb.OleDbType.[Integer], 0, "給付"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("軽減率", Global.System.Data.OleDb.OleDbType.[Single], 0, "軽減率"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("利用者負担段階", Global.System.Data.OleDb.OleDbType.WChar, 0, "利用者負担段階"))
            ' Added last because the WHERE placeholder comes after all the SET placeholders in the
            ' text.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_整理番号", Global.System.Data.OleDb.OleDbType.[Integer], 0, "整理番号"))
            ' Index 64 is this key parameter, because the 64 column parameters occupy indexes 0 to
            ' 63. For example, a row loaded with 整理番号 5 and edited to 7 runs SET ... 整理番号 = 7 ...
            ' WHERE 整理番号 = 5. Adding or removing a column parameter above shifts the positions, so
            ' this index must be changed in step.
            Me._adapter.UpdateCommand.Parameters(64).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Creates the connection without opening it. The string is read from My.MySettings.Default
        ''' once, when the connection is created, so changing the setting later does not affect a
        ''' connection already built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VALLATO.My.MySettings.Default.介護給付費請求業務_H27FYTrialConnectionString
        End Sub
        
        ''' <summary>
        ''' Loads all of 共通項目 into the given typed table and returns the number of rows added or
        ''' refreshed. The attributes mark this as the default Fill method for designer data
        ''' binding. A Nothing argument raises an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.共通項目DataTable) As Integer
            ' Clear drops all rows, including ones added or changed but not yet saved. Call Update
            ' first if those edits must reach the database.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' For example, if the table holds 3 rows and the database 10, then with
            ' ClearBeforeFill true the table ends with 10 rows and 10 is returned. The adapter
            ' opens the connection if it is closed and closes it again when done.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Sends every pending change in the table to the database. Added rows run the INSERT,
        ''' Modified rows the UPDATE and Deleted rows the DELETE, and unchanged rows are skipped. It
        ''' returns the number of rows saved. Each saved row's changes are then accepted, so a
        ''' second call with no new edits sends nothing and returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As 介護給付費請求業務_H27FYTrialDataSet.共通項目DataTable) As Integer
            ' If a command affects no rows, for example an UPDATE whose original 整理番号 no longer
            ' exists, the adapter raises DBConcurrencyException. Rows after it are then not saved
            ' unless ContinueUpdateOnError is set.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Applies the same per-row logic to the table named 共通項目 inside the given DataSet, leaving
        ''' its other tables untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As 介護給付費請求業務_H27FYTrialDataSet) As Integer
            ' An exception is raised if the DataSet has no table of that name. Rows are sent one
            ' command at a time, and no transaction is started here, so a failure partway leaves
            ' earlier rows already written.
            Return Me.Adapter.Update(dataSet, "共通項目")
        End Function
        
        ''' <summary>
        ''' Saves only the given rows, each according to its own RowState. The commands read the
        ''' rows' columns by name, so the rows need the columns of 共通項目. An empty array saves
        ''' nothing and returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The count returned covers only the rows in this array that were saved, not any other
            ' pending changes in their table.
            Return Me.Adapter.Update(dataRows)
        End Function
        
    End Class
    
End Namespace
