Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第三Row
        Inherits Global.System.Data.DataRow
        
        Private table様式第三 As 様式第三DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.軽減額24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '軽減額24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.軽減額24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.軽減後利用者負担額21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '軽減後利用者負担額21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.軽減後利用者負担額21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額24() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.軽減後利用者負担額24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '軽減後利用者負担額24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.軽減後利用者負担額24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考21() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.備考21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '備考21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.備考21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考24() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.備考24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '備考24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.備考24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービス内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービス内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービス内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービス内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービス内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービス内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービス内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービス内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービス内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービス内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービス内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービス内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービスコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービスコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービスコード1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービスコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービスコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービスコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービスコード3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービスコード3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービスコード3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービスコード4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービスコード4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービスコード4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用単価1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用単価2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用単価3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用単価4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.負担限度額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '負担限度額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.負担限度額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.負担限度額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '負担限度額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.負担限度額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.負担限度額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '負担限度額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.負担限度額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.負担限度額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '負担限度額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.負担限度額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.日数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.日数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '日数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.日数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.日数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '日数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.日数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険分1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険分1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険分1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険分2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険分2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険分2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険分3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険分3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険分3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険分4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険分4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険分4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数22Column) = value
            End Set
        End Property
        
    End Class
    
End Class
