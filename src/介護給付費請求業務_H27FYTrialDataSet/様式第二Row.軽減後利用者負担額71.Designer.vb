Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額71() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額71Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額71' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考71() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考71Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考71' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額72() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額72Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額72' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額72() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額72Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額72' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額72() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額72Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額72' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考72() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考72Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考72' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額73() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額73Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額73' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額73() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額73Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額73' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額73() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額73Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額73' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考73() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考73Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考73' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額61() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額61Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額61' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額61() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額61Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額61' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額61() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額61Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額61' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考61() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考61Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考61' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額65() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額65Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額65' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額65() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額65Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額65' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額65() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額65Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額65' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考65() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考65Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考65' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額74() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額74Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額74' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額74() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額74Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額74' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額74() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額74Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額74' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考74() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考74Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考74' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額75() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額75Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額75' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額75() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額75Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額75' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額75() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額75Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額75' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考75() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考75Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考75' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚中() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.枚中Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '枚中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.枚中Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚目() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.枚目Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '枚目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.枚目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費1負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費1負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費1負担者番号Null()
            Me(Me.table様式第二.公費1負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費1受給者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費1受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費1受給者番号Null()
            Me(Me.table様式第二.公費1受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費2負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費2負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費2負担者番号Null()
            Me(Me.table様式第二.公費2負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費2受給者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費2受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費2受給者番号Null()
            Me(Me.table様式第二.公費2受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費3負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費3負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費3負担者番号Null()
            Me(Me.table様式第二.公費3負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費3受給者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.公費3受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費3受給者番号Null()
            Me(Me.table様式第二.公費3受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is被保険者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.被保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set被保険者番号Null()
            Me(Me.table様式第二.被保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is整理番号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.整理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set整理番号Null()
            Me(Me.table様式第二.整理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsフリガナNull() As Boolean
            Return Me.IsNull(Me.table様式第二.フリガナColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetフリガナNull()
            Me(Me.table様式第二.フリガナColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is氏名Null() As Boolean
            Return Me.IsNull(Me.table様式第二.氏名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set氏名Null()
            Me(Me.table様式第二.氏名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is生年月日元号Null() As Boolean
            Return Me.IsNull(Me.table様式第二.生年月日元号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set生年月日元号Null()
            Me(Me.table様式第二.生年月日元号Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
