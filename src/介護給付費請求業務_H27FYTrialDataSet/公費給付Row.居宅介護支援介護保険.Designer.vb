Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 公費給付Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援介護保険Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援結核Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援精神() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援精神Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援精神' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援精神Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援その他() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援その他Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援本人負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援本人負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問入浴介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問入浴介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問入浴介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.福祉用具貸与Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問看護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問リハColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問リハ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.通所リハColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '通所リハ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.通所リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅療養管理指導Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅療養管理指導' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅療養管理指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所生活介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.短期入所療養介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '短期入所療養介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.短期入所療養介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.痴呆対応型共同生活介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '痴呆対応型共同生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.痴呆対応型共同生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.特定施設入所者生活介護Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '特定施設入所者生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.特定施設入所者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人福祉施設Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人福祉施設' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人福祉施設Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護老人保健施設Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護老人保健施設' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護老人保健施設Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護療養型医療施設Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護療養型医療施設' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護療養型医療施設Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table公費給付.居宅介護支援Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '居宅介護支援' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.居宅介護支援Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有効期間開始() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.有効期間開始Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '有効期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.有効期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有効期間終了() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.有効期間終了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '有効期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.有効期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費摘要区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.公費摘要区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '公費摘要区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.公費摘要区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is整理番号Null() As Boolean
            Return Me.IsNull(Me.table公費給付.整理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set整理番号Null()
            Me(Me.table公費給付.整理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is認定証公費負担者番号Null() As Boolean
            Return Me.IsNull(Me.table公費給付.認定証公費負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set認定証公費負担者番号Null()
            Me(Me.table公費給付.認定証公費負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護券公費負担者番号Null() As Boolean
            Return Me.IsNull(Me.table公費給付.介護券公費負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護券公費負担者番号Null()
            Me(Me.table公費給付.介護券公費負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費受給者番号Null() As Boolean
            Return Me.IsNull(Me.table公費給付.公費受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費受給者番号Null()
            Me(Me.table公費給付.公費受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費給付率1Null() As Boolean
            Return Me.IsNull(Me.table公費給付.公費給付率1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費給付率1Null()
            Me(Me.table公費給付.公費給付率1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費給付率2Null() As Boolean
            Return Me.IsNull(Me.table公費給付.公費給付率2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費給付率2Null()
            Me(Me.table公費給付.公費給付率2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費給付率3Null() As Boolean
            Return Me.IsNull(Me.table公費給付.公費給付率3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費給付率3Null()
            Me(Me.table公費給付.公費給付率3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is生活保護Null() As Boolean
            Return Me.IsNull(Me.table公費給付.生活保護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set生活保護Null()
            Me(Me.table公費給付.生活保護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護介護保険Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問介護介護保険Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護介護保険Null()
            Me(Me.table公費給付.訪問介護介護保険Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護結核Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問介護結核Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護結核Null()
            Me(Me.table公費給付.訪問介護結核Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護精神Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問介護精神Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護精神Null()
            Me(Me.table公費給付.訪問介護精神Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護その他Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問介護その他Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護その他Null()
            Me(Me.table公費給付.訪問介護その他Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護本人負担額Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問介護本人負担額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護本人負担額Null()
            Me(Me.table公費給付.訪問介護本人負担額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問入浴介護介護保険Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問入浴介護介護保険Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問入浴介護介護保険Null()
            Me(Me.table公費給付.訪問入浴介護介護保険Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問入浴介護結核Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問入浴介護結核Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問入浴介護結核Null()
            Me(Me.table公費給付.訪問入浴介護結核Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問入浴介護精神Null() As Boolean
            Return Me.IsNull(Me.table公費給付.訪問入浴介護精神Column)
        End Function
        
    End Class
    
End Class
