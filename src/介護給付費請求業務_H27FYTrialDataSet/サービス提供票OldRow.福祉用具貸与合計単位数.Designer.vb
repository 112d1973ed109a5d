Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票OldRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.福祉用具貸与合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '福祉用具貸与合計単位数' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.福祉用具貸与合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所生活介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所生活介護合計単位数' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所生活介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所療養介護老健合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所療養介護老健合計単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所療養介護老健合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院等合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所療養介護病院等合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所療養介護病院等合計単位数' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所療養介護病院等合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間対応型訪問介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.夜間対応型訪問介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '夜間対応型訪問介護合計単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.夜間対応型訪問介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.認知症対応型通所介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '認知症対応型通所介護合計単位数' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.認知症対応型通所介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問介護限度超過' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問入浴介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問入浴介護限度超過' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問入浴介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問看護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問看護限度超過' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問看護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問リハ限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問リハ限度超過' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問リハ限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所介護限度超過' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所リハ限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所リハ限度超過' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所リハ限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.福祉用具貸与限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '福祉用具貸与限度超過' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.福祉用具貸与限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所生活介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所生活介護限度超過' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所生活介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所療養介護老健限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所療養介護老健限度超過' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所療養介護老健限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院等限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所療養介護病院等限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所療養介護病院等限度超過' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所療養介護病院等限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度基準超過合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.種類支給限度基準超過合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '種類支給限度基準超過合計' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.種類支給限度基準超過合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計福祉用具() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計福祉用具Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計福祉用具' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計福祉用具Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計訪問介護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問入浴() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計訪問入浴Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計訪問入浴' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計訪問入浴Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問看護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計訪問看護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計訪問看護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問リハ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計訪問リハColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計訪問リハ' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計訪問リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計通所介護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計通所リハ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計通所リハColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計通所リハ' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計通所リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計短期入所() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計短期入所Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計短期入所' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計短期入所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計短期療養老健() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計短期療養老健Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計短期療養老健' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計短期療養老健Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計短期療養病院等() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計短期療養病院等Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計短期療養病院等' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計短期療養病院等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計夜間対応型訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計夜間対応型訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計夜間対応型訪問介護' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計夜間対応型訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計認知症対応型通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位計認知症対応型通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位計認知症対応型通所介護'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位計認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.種類限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '種類限度超過' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.種類限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類限度内() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.種類限度内Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '種類限度内' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.種類限度内Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.区分超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '区分超過' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.区分超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分限度内() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.区分限度内Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '区分限度内' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.区分限度内Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価11() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価11Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価11Column) = value
            End Set
        End Property
        
    End Class
    
End Class
