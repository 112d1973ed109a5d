Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分1DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防支援単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防支援単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護_短期利用_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護_短期利用_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 小規模多機能型居宅介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column小規模多機能型居宅介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型通所介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防小規模多機能型居宅介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防小規模多機能型居宅介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護福祉施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護福祉施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護_短期利用_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護_短期利用_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 級地区分1Row
            Get
                Return CType(Me.Rows(index),級地区分1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分1RowChanging As 級地区分1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分1RowChanged As 級地区分1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分1RowDeleting As 級地区分1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分1RowDeleted As 級地区分1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add級地区分1Row(ByVal row As 級地区分1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add級地区分1Row(ByVal 級地区分 As String, ByVal 居宅療養管理指導単価 As Decimal, ByVal 福祉用具貸与単価 As Decimal, ByVal 居宅介護支援単価 As Decimal, ByVal 訪問看護単価 As Decimal, ByVal 訪問リハビリ単価 As Decimal, ByVal 通所介護単価 As Decimal, ByVal 通所リハビリ単価 As Decimal, ByVal 短期入所生活介護単価 As Decimal, ByVal 短期入所療養単価 As Decimal, ByVal 介護福祉施設単価 As Decimal, ByVal 介護保険施設単価 As Decimal, ByVal 介護療養施設単価 As Decimal, ByVal 訪問介護単価 As Decimal, ByVal 訪問入浴介護単価 As Decimal, ByVal 認知症対応型共同生活介護_短期利用以外_単価 As Decimal, ByVal 介護予防特定施設入所者生活介護単価 As Decimal, ByVal 介護予防訪問介護単価 As Decimal, ByVal 介護予防訪問入浴介護単価 As Decimal, ByVal 介護予防訪問看護単価 As Decimal, ByVal 介護予防訪問リハビリテーション単価 As Decimal, ByVal 介護予防通所介護単価 As Decimal, ByVal 介護予防通所リハビリテーション単価 As Decimal, ByVal 介護予防福祉用具貸与単価 As Decimal, ByVal 介護予防短期入所生活介護単価 As Decimal, ByVal 介護予防短期入所療養介護_保健施設_単価 As Decimal, ByVal 介護予防短期入所療養介護_病院_単価 As Decimal, ByVal 介護予防居宅療養管理指導単価 As Decimal, ByVal 介護予防認知症対応型共同生活介護_短期利用以外_単価 As Decimal, ByVal 特定施設入所者生活介護単価 As Decimal, ByVal 介護予防支援単価 As Decimal, ByVal 介護予防認知症対応型共同生活介護_短期利用_単価 As Decimal, ByVal 夜間対応型訪問介護単価 As Decimal, ByVal 認知症対応型通所介護単価 As Decimal, ByVal 小規模多機能型居宅介護単価 As Decimal, ByVal 介護予防認知症対応型通所介護単価 As Decimal, ByVal 介護予防小規模多機能型居宅介護単価 As Decimal, ByVal 地域密着型介護福祉施設入所者生活介護単価 As Decimal, ByVal 地域密着型特定施設入所者生活介護単価 As Decimal, ByVal 認知症対応型共同生活介護_短期利用_単価 As Decimal, ByVal サービス種類 As String) As 級地区分1Row
            Dim row級地区分1Row As 級地区分1Row = CType(Me.NewRow,級地区分1Row)
            Dim columnValuesArray() As Object = New Object() {級地区分, 居宅療養管理指導単価, 福祉用具貸与単価, 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所介護単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単価, 介護福祉施設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 認知症対応型共同生活介護_短期利用以外_単価, 介護予防特定施設入所者生活介護単価, 介護予防訪問介護単価, 介護予防訪問入浴介護単価, 介護予防訪問看護単価, 介護予防訪問リハビリテーション単価, 介護予防通所介護単価, 介護予防通所リハビリテーション単価, 介護予防福祉用具貸与単価, 介護予防短期入所生活介護単価, 介護予防短期入所療養介護_保健施設_単価, 介護予防短期入所療養介護_病院_単価, 介護予防居宅療養管理指導単価, 介護予防認知症対応型共同生活介護_短期利用以外_単価, 特定施設入所者生活介護単価, 介護予防支援単価, 介護予防認知症対応型共同生活介護_短期利用_単価, 夜間対応型訪問介護単価, 認知症対応型通所介護単価, 小規模多機能型居宅介護単価, 介護予防認知症対応型通所介護単価, 介護予防小規模多機能型居宅介護単価, 地域密着型介護福祉施設入所者生活介護単価, 地域密着型特定施設入所者生活介護単価, 認知症対応型共同生活介護_短期利用_単価, サービス種類}
            row級地区分1Row.ItemArray = columnValuesArray
            Me.Rows.Add(row級地区分1Row)
            Return row級地区分1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 級地区分1DataTable = CType(MyBase.Clone,級地区分1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 級地区分1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column級地区分 = MyBase.Columns("級地区分")
            Me.column居宅療養管理指導単価 = MyBase.Columns("居宅療養管理指導単価")
            Me.column福祉用具貸与単価 = MyBase.Columns("福祉用具貸与単価")
            Me.column居宅介護支援単価 = MyBase.Columns("居宅介護支援単価")
            Me.column訪問看護単価 = MyBase.Columns("訪問看護単価")
            Me.column訪問リハビリ単価 = MyBase.Columns("訪問リハビリ単価")
            Me.column通所介護単価 = MyBase.Columns("通所介護単価")
            Me.column通所リハビリ単価 = MyBase.Columns("通所リハビリ単価")
            Me.column短期入所生活介護単価 = MyBase.Columns("短期入所生活介護単価")
            Me.column短期入所療養単価 = MyBase.Columns("短期入所療養単価")
            Me.column介護福祉施設単価 = MyBase.Columns("介護福祉施設単価")
            Me.column介護保険施設単価 = MyBase.Columns("介護保険施設単価")
            Me.column介護療養施設単価 = MyBase.Columns("介護療養施設単価")
            Me.column訪問介護単価 = MyBase.Columns("訪問介護単価")
            Me.column訪問入浴介護単価 = MyBase.Columns("訪問入浴介護単価")
            Me.column認知症対応型共同生活介護_短期利用以外_単価 = MyBase.Columns("認知症対応型共同生活介護_短期利用以外_単価")
            Me.column介護予防特定施設入所者生活介護単価 = MyBase.Columns("介護予防特定施設入所者生活介護単価")
            Me.column介護予防訪問介護単価 = MyBase.Columns("介護予防訪問介護単価")
            Me.column介護予防訪問入浴介護単価 = MyBase.Columns("介護予防訪問入浴介護単価")
            Me.column介護予防訪問看護単価 = MyBase.Columns("介護予防訪問看護単価")
            Me.column介護予防訪問リハビリテーション単価 = MyBase.Columns("介護予防訪問リハビリテーション単価")
            Me.column介護予防通所介護単価 = MyBase.Columns("介護予防通所介護単価")
            Me.column介護予防通所リハビリテーション単価 = MyBase.Columns("介護予防通所リハビリテーション単価")
            Me.column介護予防福祉用具貸与単価 = MyBase.Columns("介護予防福祉用具貸与単価")
            Me.column介護予防短期入所生活介護単価 = MyBase.Columns("介護予防短期入所生活介護単価")
            Me.column介護予防短期入所療養介護_保健施設_単価 = MyBase.Columns("介護予防短期入所療養介護_保健施設_単価")
            Me.column介護予防短期入所療養介護_病院_単価 = MyBase.Columns("介護予防短期入所療養介護_病院_単価")
            Me.column介護予防居宅療養管理指導単価 = MyBase.Columns("介護予防居宅療養管理指導単価")
            Me.column介護予防認知症対応型共同生活介護_短期利用以外_単価 = MyBase.Columns("介護予防認知症対応型共同生活介護_短期利用以外_単価")
            Me.column特定施設入所者生活介護単価 = MyBase.Columns("特定施設入所者生活介護単価")
            Me.column介護予防支援単価 = MyBase.Columns("介護予防支援単価")
            Me.column介護予防認知症対応型共同生活介護_短期利用_単価 = MyBase.Columns("介護予防認知症対応型共同生活介護_短期利用_単価")
            Me.column夜間対応型訪問介護単価 = MyBase.Columns("夜間対応型訪問介護単価")
            Me.column認知症対応型通所介護単価 = MyBase.Columns("認知症対応型通所介護単価")
            Me.column小規模多機能型居宅介護単価 = MyBase.Columns("小規模多機能型居宅介護単価")
            Me.column介護予防認知症対応型通所介護単価 = MyBase.Columns("介護予防認知症対応型通所介護単価")
            Me.column介護予防小規模多機能型居宅介護単価 = MyBase.Columns("介護予防小規模多機能型居宅介護単価")
            Me.column地域密着型介護福祉施設入所者生活介護単価 = MyBase.Columns("地域密着型介護福祉施設入所者生活介護単価")
            Me.column地域密着型特定施設入所者生活介護単価 = MyBase.Columns("地域密着型特定施設入所者生活介護単価")
            Me.column認知症対応型共同生活介護_短期利用_単価 = MyBase.Columns("認知症対応型共同生活介護_短期利用_単価")
            Me.columnサービス種類 = MyBase.Columns("サービス種類")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column級地区分 = New Global.System.Data.DataColumn("級地区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column級地区分)
            Me.column居宅療養管理指導単価 = New Global.System.Data.DataColumn("居宅療養管理指導単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅療養管理指導単価)
            Me.column福祉用具貸与単価 = New Global.System.Data.DataColumn("福祉用具貸与単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column福祉用具貸与単価)
            Me.column居宅介護支援単価 = New Global.System.Data.DataColumn("居宅介護支援単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅介護支援単価)
            Me.column訪問看護単価 = New Global.System.Data.DataColumn("訪問看護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問看護単価)
            Me.column訪問リハビリ単価 = New Global.System.Data.DataColumn("訪問リハビリ単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問リハビリ単価)
            Me.column通所介護単価 = New Global.System.Data.DataColumn("通所介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所介護単価)
            Me.column通所リハビリ単価 = New Global.System.Data.DataColumn("通所リハビリ単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通所リハビリ単価)
            Me.column短期入所生活介護単価 = New Global.System.Data.DataColumn("短期入所生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所生活介護単価)
            Me.column短期入所療養単価 = New Global.System.Data.DataColumn("短期入所療養単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column短期入所療養単価)
            Me.column介護福祉施設単価 = New Global.System.Data.DataColumn("介護福祉施設単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護福祉施設単価)
            Me.column介護保険施設単価 = New Global.System.Data.DataColumn("介護保険施設単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護保険施設単価)
            Me.column介護療養施設単価 = New Global.System.Data.DataColumn("介護療養施設単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護療養施設単価)
            Me.column訪問介護単価 = New Global.System.Data.DataColumn("訪問介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問介護単価)
            Me.column訪問入浴介護単価 = New Global.System.Data.DataColumn("訪問入浴介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column訪問入浴介護単価)
            Me.column認知症対応型共同生活介護_短期利用以外_単価 = New Global.System.Data.DataColumn("認知症対応型共同生活介護_短期利用以外_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症対応型共同生活介護_短期利用以外_単価)
            Me.column介護予防特定施設入所者生活介護単価 = New Global.System.Data.DataColumn("介護予防特定施設入所者生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防特定施設入所者生活介護単価)
            Me.column介護予防訪問介護単価 = New Global.System.Data.DataColumn("介護予防訪問介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問介護単価)
            Me.column介護予防訪問入浴介護単価 = New Global.System.Data.DataColumn("介護予防訪問入浴介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問入浴介護単価)
            Me.column介護予防訪問看護単価 = New Global.System.Data.DataColumn("介護予防訪問看護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問看護単価)
            Me.column介護予防訪問リハビリテーション単価 = New Global.System.Data.DataColumn("介護予防訪問リハビリテーション単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防訪問リハビリテーション単価)
            Me.column介護予防通所介護単価 = New Global.System.Data.DataColumn("介護予防通所介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防通所介護単価)
            Me.column介護予防通所リハビリテーション単価 = New Global.System.Data.DataColumn("介護予防通所リハビリテーション単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防通所リハビリテーション単価)
            Me.column介護予防福祉用具貸与単価 = New Global.System.Data.DataColumn("介護予防福祉用具貸与単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防福祉用具貸与単価)
            Me.column介護予防短期入所生活介護単価 = New Global.System.Data.DataColumn("介護予防短期入所生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防短期入所生活介護単価)
            Me.column介護予防短期入所療養介護_保健施設_単価 = New Global.System.Data.DataColumn("介護予防短期入所療養介護_保健施設_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防短期入所療養介護_保健施設_単価)
            Me.column介護予防短期入所療養介護_病院_単価 = New Global.System.Data.DataColumn("介護予防短期入所療養介護_病院_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防短期入所療養介護_病院_単価)
            Me.column介護予防居宅療養管理指導単価 = New Global.System.Data.DataColumn("介護予防居宅療養管理指導単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防居宅療養管理指導単価)
            Me.column介護予防認知症対応型共同生活介護_短期利用以外_単価 = New Global.System.Data.DataColumn("介護予防認知症対応型共同生活介護_短期利用以外_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防認知症対応型共同生活介護_短期利用以外_単価)
            Me.column特定施設入所者生活介護単価 = New Global.System.Data.DataColumn("特定施設入所者生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定施設入所者生活介護単価)
            Me.column介護予防支援単価 = New Global.System.Data.DataColumn("介護予防支援単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防支援単価)
            Me.column介護予防認知症対応型共同生活介護_短期利用_単価 = New Global.System.Data.DataColumn("介護予防認知症対応型共同生活介護_短期利用_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防認知症対応型共同生活介護_短期利用_単価)
            Me.column夜間対応型訪問介護単価 = New Global.System.Data.DataColumn("夜間対応型訪問介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column夜間対応型訪問介護単価)
            Me.column認知症対応型通所介護単価 = New Global.System.Data.DataColumn("認知症対応型通所介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症対応型通所介護単価)
            Me.column小規模多機能型居宅介護単価 = New Global.System.Data.DataColumn("小規模多機能型居宅介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column小規模多機能型居宅介護単価)
            Me.column介護予防認知症対応型通所介護単価 = New Global.System.Data.DataColumn("介護予防認知症対応型通所介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防認知症対応型通所介護単価)
            Me.column介護予防小規模多機能型居宅介護単価 = New Global.System.Data.DataColumn("介護予防小規模多機能型居宅介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column介護予防小規模多機能型居宅介護単価)
            Me.column地域密着型介護福祉施設入所者生活介護単価 = New Global.System.Data.DataColumn("地域密着型介護福祉施設入所者生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地域密着型介護福祉施設入所者生活介護単価)
            Me.column地域密着型特定施設入所者生活介護単価 = New Global.System.Data.DataColumn("地域密着型特定施設入所者生活介護単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地域密着型特定施設入所者生活介護単価)
            Me.column認知症対応型共同生活介護_短期利用_単価 = New Global.System.Data.DataColumn("認知症対応型共同生活介護_短期利用_単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認知症対応型共同生活介護_短期利用_単価)
            Me.columnサービス種類 = New Global.System.Data.DataColumn("サービス種類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類)
            Me.column級地区分.MaxLength = 255
            Me.columnサービス種類.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New級地区分1Row() As 級地区分1Row
            Return CType(Me.NewRow,級地区分1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 級地区分1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(級地区分1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 級地区分1RowChanged(Me, New 級地区分1RowChangeEvent(CType(e.Row,級地区分1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 級地区分1RowChanging(Me, New 級地区分1RowChangeEvent(CType(e.Row,級地区分1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 級地区分1RowDeleted(Me, New 級地区分1RowChangeEvent(CType(e.Row,級地区分1Row), e.Action))
        End Sub
        
    End Class
    
End Class
