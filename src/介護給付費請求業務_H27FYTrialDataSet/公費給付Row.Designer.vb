Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 公費給付Row
        Inherits Global.System.Data.DataRow
        
        Private table公費給付 As 公費給付DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハ介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハ介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハ介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハ結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハ結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハ結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハ精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハ精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハ精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハその他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハその他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハその他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハその他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハ本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハ本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハ本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハ介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハ介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハ介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハ結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハ結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハ結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハ精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハ精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハ精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハその他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハその他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハその他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハその他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハ本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハ本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハ本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導その他Column) = value
            End Set
        End Property
        
    End Class
    
End Class
