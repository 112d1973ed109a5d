Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 基本情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 基本情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外泊日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外泊日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所後の状態コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column退所後の状態コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報保険特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報保険特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 基本情報Row
            Get
                Return CType(Me.Rows(index),基本情報Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add基本情報Row(ByVal row As 基本情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add基本情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 公費1負担者番号 As String,  _
                    ByVal 公費1受給者番号 As String,  _
                    ByVal 公費2負担者番号 As String,  _
                    ByVal 公費2受給者番号 As String,  _
                    ByVal 公費3負担者番号 As String,  _
                    ByVal 公費3受給者番号 As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 性別コード As String,  _
                    ByVal 要介護状態区分コード As String,  _
                    ByVal 認定有効期間開始年月日 As String,  _
                    ByVal 認定有効期間終了年月日 As String,  _
                    ByVal 居宅サービス計画作成区分コード As String,  _
                    ByVal 居宅介護支援事業所事業所番号 As String,  _
                    ByVal 開始年月日 As String,  _
                    ByVal 中止年月日 As String,  _
                    ByVal 中止理由 As String,  _
                    ByVal 入所年月日 As String,  _
                    ByVal 退所年月日 As String,  _
                    ByVal 入所実日数 As String,  _
                    ByVal 外泊日数 As String,  _
                    ByVal 退所後の状態コード As String,  _
                    ByVal 保険給付率 As String,  _
                    ByVal 公費1給付率 As String,  _
                    ByVal 公費2給付率 As String,  _
                    ByVal 公費3給付率 As String,  _
                    ByVal 合計情報保険サービス単位数 As String,  _
                    ByVal 合計情報保険請求額 As String,  _
                    ByVal 合計情報保険利用者負担額 As String,  _
                    ByVal 合計情報保険緊急時施設療養費請求額 As String,  _
                    ByVal 合計情報保険特定診療費請求額 As String,  _
                    ByVal 合計情報保険特定入所者介護サービス費等請求額 As String,  _
                    ByVal 合計情報公費1サービス単位数 As String,  _
                    ByVal 合計情報公費1請求額 As String,  _
                    ByVal 合計情報公費1利用者負担額 As String,  _
                    ByVal 合計情報公費1緊急時施設療養費請求額 As String,  _
                    ByVal 合計情報公費1特定診療費請求額 As String,  _
                    ByVal 合計情報公費1特定入所者介護サービス費等請求額 As String,  _
                    ByVal 合計情報公費2サービス単位数 As String,  _
                    ByVal 合計情報公費2請求額 As String,  _
                    ByVal 合計情報公費2利用者負担額 As String,  _
                    ByVal 合計情報公費2緊急時施設療養費請求額 As String,  _
                    ByVal 合計情報公費2特定診療費請求額 As String,  _
                    ByVal 合計情報公費2特定入所者介護サービス費等請求額 As String,  _
                    ByVal 合計情報公費3サービス単位数 As String,  _
                    ByVal 合計情報公費3請求額 As String,  _
                    ByVal 合計情報公費3利用者負担額 As String,  _
                    ByVal 合計情報公費3緊急時施設療養費請求額 As String,  _
                    ByVal 合計情報公費3特定診療費請求額 As String,  _
                    ByVal 合計情報公費3特定入所者介護サービス費等請求額 As String) As 基本情報Row
            Dim row基本情報Row As 基本情報Row = CType(Me.NewRow,基本情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 生年月日, 性別コード, 要介護状態区分コード, 認定有効期間開始年月日, 認定有効期間終了年月日, 居宅サービス計画作成区分コード, 居宅介護支援事業所事業所番号, 開始年月日, 中止年月日, 中止理由, 入所年月日, 退所年月日, 入所実日数, 外泊日数, 退所後の状態コード, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 合計情報保険サービス単位数, 合計情報保険請求額, 合計情報保険利用者負担額, 合計情報保険緊急時施設療養費請求額, 合計情報保険特定診療費請求額, 合計情報保険特定入所者介護サービス費等請求額, 合計情報公費1サービス単位数, 合計情報公費1請求額, 合計情報公費1利用者負担額, 合計情報公費1緊急時施設療養費請求額, 合計情報公費1特定診療費請求額, 合計情報公費1特定入所者介護サービス費等請求額, 合計情報公費2サービス単位数, 合計情報公費2請求額, 合計情報公費2利用者負担額, 合計情報公費2緊急時施設療養費請求額, 合計情報公費2特定診療費請求額, 合計情報公費2特定入所者介護サービス費等請求額, 合計情報公費3サービス単位数, 合計情報公費3請求額, 合計情報公費3利用者負担額, 合計情報公費3緊急時施設療養費請求額, 合計情報公費3特定診療費請求額, 合計情報公費3特定入所者介護サービス費等請求額}
            row基本情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row基本情報Row)
            Return row基本情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 基本情報DataTable = CType(MyBase.Clone,基本情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 基本情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別コード = MyBase.Columns("性別コード")
            Me.column要介護状態区分コード = MyBase.Columns("要介護状態区分コード")
            Me.column認定有効期間開始年月日 = MyBase.Columns("認定有効期間開始年月日")
            Me.column認定有効期間終了年月日 = MyBase.Columns("認定有効期間終了年月日")
            Me.column居宅サービス計画作成区分コード = MyBase.Columns("居宅サービス計画作成区分コード")
            Me.column居宅介護支援事業所事業所番号 = MyBase.Columns("居宅介護支援事業所事業所番号")
            Me.column開始年月日 = MyBase.Columns("開始年月日")
            Me.column中止年月日 = MyBase.Columns("中止年月日")
            Me.column中止理由 = MyBase.Columns("中止理由")
            Me.column入所年月日 = MyBase.Columns("入所年月日")
            Me.column退所年月日 = MyBase.Columns("退所年月日")
            Me.column入所実日数 = MyBase.Columns("入所実日数")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column退所後の状態コード = MyBase.Columns("退所後の状態コード")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column合計情報保険サービス単位数 = MyBase.Columns("合計情報保険サービス単位数")
            Me.column合計情報保険請求額 = MyBase.Columns("合計情報保険請求額")
            Me.column合計情報保険利用者負担額 = MyBase.Columns("合計情報保険利用者負担額")
            Me.column合計情報保険緊急時施設療養費請求額 = MyBase.Columns("合計情報保険緊急時施設療養費請求額")
            Me.column合計情報保険特定診療費請求額 = MyBase.Columns("合計情報保険特定診療費請求額")
            Me.column合計情報保険特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報保険特定入所者介護サービス費等請求額")
            Me.column合計情報公費1サービス単位数 = MyBase.Columns("合計情報公費1サービス単位数")
            Me.column合計情報公費1請求額 = MyBase.Columns("合計情報公費1請求額")
            Me.column合計情報公費1利用者負担額 = MyBase.Columns("合計情報公費1利用者負担額")
            Me.column合計情報公費1緊急時施設療養費請求額 = MyBase.Columns("合計情報公費1緊急時施設療養費請求額")
            Me.column合計情報公費1特定診療費請求額 = MyBase.Columns("合計情報公費1特定診療費請求額")
            Me.column合計情報公費1特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費1特定入所者介護サービス費等請求額")
            Me.column合計情報公費2サービス単位数 = MyBase.Columns("合計情報公費2サービス単位数")
            Me.column合計情報公費2請求額 = MyBase.Columns("合計情報公費2請求額")
            Me.column合計情報公費2利用者負担額 = MyBase.Columns("合計情報公費2利用者負担額")
            Me.column合計情報公費2緊急時施設療養費請求額 = MyBase.Columns("合計情報公費2緊急時施設療養費請求額")
            Me.column合計情報公費2特定診療費請求額 = MyBase.Columns("合計情報公費2特定診療費請求額")
            Me.column合計情報公費2特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費2特定入所者介護サービス費等請求額")
            Me.column合計情報公費3サービス単位数 = MyBase.Columns("合計情報公費3サービス単位数")
            Me.column合計情報公費3請求額 = MyBase.Columns("合計情報公費3請求額")
            Me.column合計情報公費3利用者負担額 = MyBase.Columns("合計情報公費3利用者負担額")
            Me.column合計情報公費3緊急時施設療養費請求額 = MyBase.Columns("合計情報公費3緊急時施設療養費請求額")
            Me.column合計情報公費3特定診療費請求額 = MyBase.Columns("合計情報公費3特定診療費請求額")
            Me.column合計情報公費3特定入所者介護サービス費等請求額 = MyBase.Columns("合計情報公費3特定入所者介護サービス費等請求額")
        End Sub
        
    End Class
    
End Class
