Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 公費給付Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護本人負担額' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護介護保険' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護本人負担額' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保険施設介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保険施設介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保険施設介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保険施設結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保険施設結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保険施設結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保険施設精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保険施設精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保険施設精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保険施設その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保険施設その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保険施設その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保険施設本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保険施設本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保険施設本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設本人負担額' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設本人負担額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
