Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 特定診療費情報Row
        Inherits Global.System.Data.DataRow
        
        Private table特定診療費情報 As 特定診療費情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険予備1() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.保険予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '保険予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.保険予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険予備2() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.保険予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '保険予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.保険予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.保険合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '保険合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.保険合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1指導管理料等() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1指導管理料等Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1指導管理料等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1指導管理料等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1単純エックス線() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1単純エックス線Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1単純エックス線' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1単純エックス線Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1リハビリテーション() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1リハビリテーションColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1精神科専門療法() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1精神科専門療法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1精神科専門療法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1精神科専門療法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1予備1() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1予備2() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費1合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費1合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費1合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2指導管理料等() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2指導管理料等Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2指導管理料等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2指導管理料等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2単純エックス線() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2単純エックス線Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2単純エックス線' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2単純エックス線Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2リハビリテーション() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2リハビリテーションColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2精神科専門療法() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2精神科専門療法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2精神科専門療法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2精神科専門療法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2予備1() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2予備2() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費2合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費2合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費2合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3指導管理料等() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3指導管理料等Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3指導管理料等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3指導管理料等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3単純エックス線() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3単純エックス線Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3単純エックス線' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3単純エックス線Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3リハビリテーション() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3リハビリテーションColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3精神科専門療法() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3精神科専門療法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3精神科専門療法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3精神科専門療法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3予備1() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3予備2() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.公費3合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '公費3合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.公費3合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要1() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要2() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要3() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要4() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要5() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要6() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要7() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要8() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要9() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要10() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要11() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要12() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要13() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費情報.摘要13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費情報' にある列 '摘要13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費情報.摘要13Column) = value
            End Set
        End Property
        
    End Class
    
End Class
