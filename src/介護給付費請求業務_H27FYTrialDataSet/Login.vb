' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table Login that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    Partial Public Class LoginDataTable
        
        ''' <summary>
        ''' Each column field holds the DataColumn of the same name. InitClass sets them when the
        ''' public constructor builds the table, and InitVars sets them again by name lookup. The
        ''' matching Column properties return these fields unchanged.
        ''' </summary>
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnuserID As Global.System.Data.DataColumn
        
        Private columnSMTP As Global.System.Data.DataColumn
        
        Private columnユーザー名 As Global.System.Data.DataColumn
        
        Private columnメールパスワード As Global.System.Data.DataColumn
        
        Private column送信元EMail As Global.System.Data.DataColumn
        
        Private column送信先 As Global.System.Data.DataColumn
        
        Private column送信先EMail As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty Login table with the fixed name "Login". InitClass runs between
        ''' BeginInit and EndInit, so the eight columns are added as one initialization step before
        ''' the table is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Login"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies the table-level settings of an existing table into a new one, but not its
        ''' columns, so the column fields stay Nothing until InitVars runs. The given table must
        ''' belong to a DataSet, because each of the three comparisons below reads its DataSet, and
        ''' a table with none raises a NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when they differ from the
            ' owning DataSet. A value equal to the DataSet's is left unset, so the new table keeps
            ' inheriting it. Locales are compared by their ToString names, so "ja-JP" against
            ' "ja-JP" counts as equal.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison, whatever their values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the Password column field as it stands, so it is Nothing if the table came
        ''' through the copying constructor and InitVars has not yet run. The other seven properties
        ''' below behave the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property userIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SMTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMTP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ユーザー名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnユーザー名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールパスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールパスワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 送信元EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column送信元EMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 送信先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column送信先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 送信先EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column送信先EMail
            End Get
        End Property
        
        ''' <summary>
        ''' Binds every column field by name to the column already in the table's collection, for a
        ''' table whose columns were not created by InitClass. A name missing from the collection
        ''' yields Nothing for that field instead of an error, so a renamed column must be changed
        ''' here and in InitClass together.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnuserID = MyBase.Columns("userID")
            Me.columnSMTP = MyBase.Columns("SMTP")
            Me.columnユーザー名 = MyBase.Columns("ユーザー名")
            Me.columnメールパスワード = MyBase.Columns("メールパスワード")
            Me.column送信元EMail = MyBase.Columns("送信元EMail")
            Me.column送信先 = MyBase.Columns("送信先")
            Me.column送信先EMail = MyBase.Columns("送信先EMail")
        End Sub
        
        ''' <summary>
        ''' Creates the eight columns, all typed String, with no computed expression and mapped as
        ''' XML elements, and adds them in this order. The order fixes their ordinals, from Password
        ''' at 0 to 送信先EMail at 7, which matters to any code that reads a row by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnuserID = New Global.System.Data.DataColumn("userID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuserID)
            Me.columnSMTP = New Global.System.Data.DataColumn("SMTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMTP)
            Me.columnユーザー名 = New Global.System.Data.DataColumn("ユーザー名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnユーザー名)
            Me.columnメールパスワード = New Global.System.Data.DataColumn("メールパスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールパスワード)
            Me.column送信元EMail = New Global.System.Data.DataColumn("送信元EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信元EMail)
            Me.column送信先 = New Global.System.Data.DataColumn("送信先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信先)
            Me.column送信先EMail = New Global.System.Data.DataColumn("送信先EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信先EMail)
        End Sub
        
        ''' <summary>
        ''' The base DataTable calls this whenever it creates a row, so every row of this table is a
        ''' LoginRow built from the builder the table supplies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LoginRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports LoginRow as the row type. It must name the same class that NewRowFromBuilder
        ''' creates, or typed row arrays made by the base table would not match the rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LoginRow)
        End Function
        
    End Class
    
End Class
