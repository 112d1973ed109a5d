Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.特定診療摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.特定診療摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 低所得者対策() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.低所得者対策Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '低所得者対策' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.低所得者対策Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認識番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.認識番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '認識番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.認識番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療の内容() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.特定診療の内容Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療の内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.特定診療の内容Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.特定診療単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.特定診療単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービス内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービス内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービス内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービス内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービス内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービス内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービス内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービス内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービス内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービス内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービス内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービス内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービスコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービスコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービスコード1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービスコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービスコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービスコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービスコード3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービスコード3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービスコード3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード4() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービスコード4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービスコード4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービスコード4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用単価1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用単価2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用単価3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用単価4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.負担限度額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '負担限度額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.負担限度額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.負担限度額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '負担限度額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.負担限度額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.負担限度額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '負担限度額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.負担限度額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.負担限度額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '負担限度額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.負担限度額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.日数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.日数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '日数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.日数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.日数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '日数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.日数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.費用額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '費用額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.費用額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.保険分1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '保険分1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.保険分1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.保険分2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '保険分2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.保険分2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.保険分3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '保険分3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.保険分3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.保険分4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '保険分4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.保険分4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.公費日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '公費日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.公費日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.公費日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '公費日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.公費日数2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
