Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票11Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問看護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問看護種類支給限度基準額' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問看護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問リハ種類支給限度基準額' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所介護種類支給限度基準額' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所リハ種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.福祉用具貸与種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '福祉用具貸与種類支給限度基準額' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.福祉用具貸与種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所生活介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所生活介護種類支給限度基準額' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所生活介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所療養介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所療養介護種類支給限度基準額' の値"& _
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所療養介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問介護合計単位数' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問入浴介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問入浴介護合計単位数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問入浴介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問看護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問看護合計単位数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問看護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問リハ合計単位数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問リハ合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所介護合計単位数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所リハ合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所リハ合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.福祉用具貸与合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '福祉用具貸与合計単位数' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.福祉用具貸与合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所生活介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所生活介護合計単位数' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所生活介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所療養介護老健合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所療養介護老健合計単位数' の値"& _
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所療養介護老健合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院等合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所療養介護病院等合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所療養介護病院等合計単位数' の値"& _
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所療養介護病院等合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問介護限度超過' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問入浴介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問入浴介護限度超過' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問入浴介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問看護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問看護限度超過' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問看護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問リハ限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問リハ限度超過' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問リハ限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所介護限度超過' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.通所リハ限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '通所リハ限度超過' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.通所リハ限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.福祉用具貸与限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '福祉用具貸与限度超過' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.福祉用具貸与限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所生活介護限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所生活介護限度超過' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所生活介護限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所療養介護老健限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所療養介護老健限度超過' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所療養介護老健限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院等限度超過() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.短期入所療養介護病院等限度超過Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '短期入所療養介護病院等限度超過' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.短期入所療養介護病院等限度超過Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度基準超過合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.種類支給限度基準超過合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '種類支給限度基準超過合計' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.種類支給限度基準超過合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計福祉用具() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計福祉用具Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計福祉用具' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計福祉用具Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計訪問介護' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問入浴() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計訪問入浴Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計訪問入浴' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計訪問入浴Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問看護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計訪問看護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計訪問看護' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計訪問リハ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計訪問リハColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計訪問リハ' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計訪問リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位計通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.サービス単位計通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'サービス単位計通所介護' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.サービス単位計通所介護Column) = value
            End Set
        End Property
        
    End Class
    
End Class
