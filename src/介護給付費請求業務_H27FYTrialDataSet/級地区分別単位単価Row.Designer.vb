Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分別単位単価Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型特定施設入所者生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.地域密着型特定施設入所者生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '地域密着型特定施設入所者生活介護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.地域密着型特定施設入所者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _介護予防認知症対応型共同生活介護_短期利用以外_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._介護予防認知症対応型共同生活介護_短期利用以外_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防認知症対応型共同生活介護(短期利用以外"& _ 
                            ")' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._介護予防認知症対応型共同生活介護_短期利用以外_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _認知症対応型共同生活介護_短期利用_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._認知症対応型共同生活介護_短期利用_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '認知症対応型共同生活介護(短期利用)' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._認知症対応型共同生活介護_短期利用_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _介護予防認知症対応型共同生活介護_短期利用_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._介護予防認知症対応型共同生活介護_短期利用_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防認知症対応型共同生活介護(短期利用)' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._介護予防認知症対応型共同生活介護_短期利用_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.居宅介護支援Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '居宅介護支援' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.居宅介護支援Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防支援() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防支援Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防支援' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防支援Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設サービス() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護老人福祉施設サービスColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護老人福祉施設サービス' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護老人福祉施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保険施設サービス() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護老人保険施設サービスColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護老人保険施設サービス' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護老人保険施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人療養施設サービス() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護老人療養施設サービスColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護老人療養施設サービス' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護老人療養施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設入所者生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.地域密着型介護老人福祉施設入所者生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '地域密着型介護老人福祉施設入所者生活介護' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.地域密着型介護老人福祉施設入所者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防訪問介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問入浴介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防訪問入浴介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防訪問入浴介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防訪問入浴介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問看護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防訪問看護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問リハビリテーション() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防訪問リハビリテーションColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防訪問リハビリテーション' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防訪問リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防通所介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所リハビリテーション() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防通所リハビリテーションColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防通所リハビリテーション' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防通所リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防福祉用具貸与() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防福祉用具貸与Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間対応型訪問介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.夜間対応型訪問介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '夜間対応型訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.夜間対応型訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.認知症対応型通所介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '認知症対応型通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 小規模多機能型居宅介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.小規模多機能型居宅介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '小規模多機能型居宅介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.小規模多機能型居宅介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型通所介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防認知症対応型通所介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防認知症対応型通所介護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防小規模多機能型居宅介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防小規模多機能型居宅介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防小規模多機能型居宅介護' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防小規模多機能型居宅介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is級地区分Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.級地区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set級地区分Null()
            Me(Me.table級地区分別単位単価.級地区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.訪問介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護Null()
            Me(Me.table級地区分別単位単価.訪問介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問入浴介護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.訪問入浴介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問入浴介護Null()
            Me(Me.table級地区分別単位単価.訪問入浴介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問看護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.訪問看護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問看護Null()
            Me(Me.table級地区分別単位単価.訪問看護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問リハビリテーションNull() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.訪問リハビリテーションColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問リハビリテーションNull()
            Me(Me.table級地区分別単位単価.訪問リハビリテーションColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通所介護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.通所介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通所介護Null()
            Me(Me.table級地区分別単位単価.通所介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通所リハビリテーションNull() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.通所リハビリテーションColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通所リハビリテーションNull()
            Me(Me.table級地区分別単位単価.通所リハビリテーションColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is福祉用具貸与Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.福祉用具貸与Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set福祉用具貸与Null()
            Me(Me.table級地区分別単位単価.福祉用具貸与Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is短期入所生活介護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.短期入所生活介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set短期入所生活介護Null()
            Me(Me.table級地区分別単位単価.短期入所生活介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_短期入所療養介護_保健施設_Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価._短期入所療養介護_保健施設_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_短期入所療養介護_保健施設_Null()
            Me(Me.table級地区分別単位単価._短期入所療養介護_保健施設_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_短期入所療養介護_病院_Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価._短期入所療養介護_病院_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_短期入所療養介護_病院_Null()
            Me(Me.table級地区分別単位単価._短期入所療養介護_病院_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防短期入所生活介護Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.介護予防短期入所生活介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防短期入所生活介護Null()
            Me(Me.table級地区分別単位単価.介護予防短期入所生活介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_介護予防短期入所療養介護_保健施設_Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価._介護予防短期入所療養介護_保健施設_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_介護予防短期入所療養介護_保健施設_Null()
            Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_保健施設_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_介護予防短期入所療養介護_病院_Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価._介護予防短期入所療養介護_病院_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_介護予防短期入所療養介護_病院_Null()
            Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_病院_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅療養管理指導Null() As Boolean
            Return Me.IsNull(Me.table級地区分別単位単価.居宅療養管理指導Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅療養管理指導Null()
            Me(Me.table級地区分別単位単価.居宅療養管理指導Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
