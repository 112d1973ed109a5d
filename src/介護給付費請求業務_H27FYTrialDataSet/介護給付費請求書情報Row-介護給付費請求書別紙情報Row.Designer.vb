Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護給付費請求書情報Row
        Inherits Global.System.Data.DataRow
        
        Private table介護給付費請求書情報 As 介護給付費請求書情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険_公費等区分コードNull() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.保険_公費等区分コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険_公費等区分コードNull()
            Me(Me.table介護給付費請求書情報.保険_公費等区分コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is法別番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.法別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set法別番号Null()
            Me(Me.table介護給付費請求書情報.法別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is請求情報区分コードNull() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.請求情報区分コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set請求情報区分コードNull()
            Me(Me.table介護給付費請求書情報.請求情報区分コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用件数Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用件数Null()
            Me(Me.table介護給付費請求書情報.サービス費用件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用単位数Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用単位数Null()
            Me(Me.table介護給付費請求書情報.サービス費用単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用費用合計Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用費用合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用費用合計Null()
            Me(Me.table介護給付費請求書情報.サービス費用費用合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用保険請求額Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用保険請求額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用保険請求額Null()
            Me(Me.table介護給付費請求書情報.サービス費用保険請求額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用公費請求額Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用公費請求額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用公費請求額Null()
            Me(Me.table介護給付費請求書情報.サービス費用公費請求額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス費用利用者負担Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.サービス費用利用者負担Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス費用利用者負担Null()
            Me(Me.table介護給付費請求書情報.サービス費用利用者負担Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等件数Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等件数Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等延べ日数Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等延べ日数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等延べ日数Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等延べ日数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等費用合計Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等費用合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等費用合計Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等費用合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等利用者負担Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等利用者負担Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等利用者負担Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等利用者負担Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等公費請求額Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等公費請求額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等公費請求額Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等公費請求額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定入所者介護サービス費等保険請求額Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求書情報.特定入所者介護サービス費等保険請求額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定入所者介護サービス費等保険請求額Null()
            Me(Me.table介護給付費請求書情報.特定入所者介護サービス費等保険請求額Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 介護給付費請求書別紙情報Row
        Inherits Global.System.Data.DataRow
        
        Private table介護給付費請求書別紙情報 As 介護給付費請求書別紙情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護給付費請求書別紙情報 = CType(Me.Table,介護給付費請求書別紙情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '交換情報識別番号' の値は DBNull で"& _ 
                            "す。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 'サービス提供年月' の値は DBNull で"& _ 
                            "す。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '事業所番号' の値は DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 指定_基準該当等事業所区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.指定_基準該当等事業所区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '指定_基準該当等事業所区分コード' の値"& _ 
                            "は DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.指定_基準該当等事業所区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域区分() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.地域区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '地域区分' の値は DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.地域区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.サービス種類コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 'サービス種類コード' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.サービス種類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 施設等の区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.施設等の区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '施設等の区分コード' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.施設等の区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 人員配置区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.人員配置区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '人員配置区分コード' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.人員配置区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別地域加算の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.特別地域加算の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '特別地域加算の有無' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.特別地域加算の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時訪問看護加算の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.緊急時訪問看護加算の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '緊急時訪問看護加算の有無' の値は DB"& _ 
                            "Null です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.緊急時訪問看護加算の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別管理体制() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.特別管理体制Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '特別管理体制' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.特別管理体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機能訓練体制の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.機能訓練体制の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '機能訓練体制の有無' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.機能訓練体制の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 食事提供体制の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.食事提供体制の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '食事提供体制の有無' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.食事提供体制の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入浴介助加算の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.入浴介助加算の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '入浴介助加算の有無' の値は DBNull "& _ 
                            "です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.入浴介助加算の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別入浴介助加算の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.特別入浴介助加算の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '特別入浴介助加算の有無' の値は DBNu"& _ 
                            "ll です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.特別入浴介助加算の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property リハビリテーション体制の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.リハビリテーション体制の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 'リハビリテーション体制の有無' の値"& _ 
                            "は DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.リハビリテーション体制の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 基準省令附則() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.基準省令附則Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '基準省令附則' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.基準省令附則Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 常勤専従医師配置の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.常勤専従医師配置の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '常勤専従医師配置の有無' の値は DB"& _ 
                            "Null です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.常勤専従医師配置の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 看護職員等勤務条件基準() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.看護職員等勤務条件基準Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '看護職員等勤務条件基準' の値は D"& _ 
                            "BNull です。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.看護職員等勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 平成10年省令() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.平成10年省令Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '平成10年省令' の値は DBNull です"& _ 
                            "。",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.平成10年省令Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医師の配置() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.医師の配置Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '医師の配置' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.医師の配置Column) = value
            End Set
        End Property
        
    End Class
    
End Class
