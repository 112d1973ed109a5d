Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分2DataTable
        Inherits Global.System.Data.TypedTableBase(Of 級地区分2Row)
        
        Private column級地区分 As Global.System.Data.DataColumn
        
        Private column居宅療養管理指導単価 As Global.System.Data.DataColumn
        
        Private column福祉用具貸与単価 As Global.System.Data.DataColumn
        
        Private column居宅介護支援単価 As Global.System.Data.DataColumn
        
        Private column訪問看護単価 As Global.System.Data.DataColumn
        
        Private column訪問リハビリ単価 As Global.System.Data.DataColumn
        
        Private column通所介護単価 As Global.System.Data.DataColumn
        
        Private column通所リハビリ単価 As Global.System.Data.DataColumn
        
        Private column短期入所生活介護単価 As Global.System.Data.DataColumn
        
        Private column短期入所療養単価 As Global.System.Data.DataColumn
        
        Private column介護福祉施設単価 As Global.System.Data.DataColumn
        
        Private column介護保険施設単価 As Global.System.Data.DataColumn
        
        Private column介護療養施設単価 As Global.System.Data.DataColumn
        
        Private column訪問介護単価 As Global.System.Data.DataColumn
        
        Private column訪問入浴介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型共同生活介護_短期利用以外_単価 As Global.System.Data.DataColumn
        
        Private column介護予防特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問入浴介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問看護単価 As Global.System.Data.DataColumn
        
        Private column介護予防訪問リハビリテーション単価 As Global.System.Data.DataColumn
        
        Private column介護予防通所介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防通所リハビリテーション単価 As Global.System.Data.DataColumn
        
        Private column介護予防福祉用具貸与単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所療養介護_保健施設_単価 As Global.System.Data.DataColumn
        
        Private column介護予防短期入所療養介護_病院_単価 As Global.System.Data.DataColumn
        
        Private column介護予防居宅療養管理指導単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型共同生活介護_短期利用以外_単価 As Global.System.Data.DataColumn
        
        Private column特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防支援単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型共同生活介護_短期利用_単価 As Global.System.Data.DataColumn
        
        Private column夜間対応型訪問介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型通所介護単価 As Global.System.Data.DataColumn
        
        Private column小規模多機能型居宅介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防認知症対応型通所介護単価 As Global.System.Data.DataColumn
        
        Private column介護予防小規模多機能型居宅介護単価 As Global.System.Data.DataColumn
        
        Private column地域密着型介護福祉施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column地域密着型特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        Private column認知症対応型共同生活介護_短期利用_単価 As Global.System.Data.DataColumn
        
        Private columnサービス種類 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分2RowChanging As 級地区分2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分2RowChanged As 級地区分2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分2RowDeleting As 級地区分2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 級地区分2RowDeleted As 級地区分2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add級地区分2Row( _
                    ByVal 級地区分 As String,  _
                    ByVal 居宅療養管理指導単価 As Decimal,  _
                    ByVal 福祉用具貸与単価 As Decimal,  _
                    ByVal 居宅介護支援単価 As Decimal,  _
                    ByVal 訪問看護単価 As Decimal,  _
                    ByVal 訪問リハビリ単価 As Decimal,  _
                    ByVal 通所介護単価 As Decimal,  _
                    ByVal 通所リハビリ単価 As Decimal,  _
                    ByVal 短期入所生活介護単価 As Decimal,  _
                    ByVal 短期入所療養単価 As Decimal,  _
                    ByVal 介護福祉施設単価 As Decimal,  _
                    ByVal 介護保険施設単価 As Decimal,  _
                    ByVal 介護療養施設単価 As Decimal,  _
                    ByVal 訪問介護単価 As Decimal,  _
                    ByVal 訪問入浴介護単価 As Decimal,  _
                    ByVal 認知症対応型共同生活介護_短期利用以外_単価 As Decimal,  _
                    ByVal 介護予防特定施設入所者生活介護単価 As Decimal,  _
                    ByVal 介護予防訪問介護単価 As Decimal,  _
                    ByVal 介護予防訪問入浴介護単価 As Decimal,  _
                    ByVal 介護予防訪問看護単価 As Decimal,  _
                    ByVal 介護予防訪問リハビリテーション単価 As Decimal,  _
                    ByVal 介護予防通所介護単価 As Decimal,  _
                    ByVal 介護予防通所リハビリテーション単価 As Decimal,  _
                    ByVal 介護予防福祉用具貸与単価 As Decimal,  _
                    ByVal 介護予防短期入所生活介護単価 As Decimal,  _
                    ByVal 介護予防短期入所療養介護_保健施設_単価 As Decimal,  _
                    ByVal 介護予防短期入所療養介護_病院_単価 As Decimal,  _
                    ByVal 介護予防居宅療養管理指導単価 As Decimal,  _
                    ByVal 介護予防認知症対応型共同生活介護_短期利用以外_単価 As Decimal,  _
                    ByVal 特定施設入所者生活介護単価 As Decimal,  _
                    ByVal 介護予防支援単価 As Decimal,  _
                    ByVal 介護予防認知症対応型共同生活介護_短期利用_単価 As Decimal,  _
                    ByVal 夜間対応型訪問介護単価 As Decimal,  _
                    ByVal 認知症対応型通所介護単価 As Decimal,  _
                    ByVal 小規模多機能型居宅介護単価 As Decimal,  _
                    ByVal 介護予防認知症対応型通所介護単価 As Decimal,  _
                    ByVal 介護予防小規模多機能型居宅介護単価 As Decimal,  _
                    ByVal 地域密着型介護福祉施設入所者生活介護単価 As Decimal,  _
                    ByVal 地域密着型特定施設入所者生活介護単価 As Decimal,  _
                    ByVal 認知症対応型共同生活介護_短期利用_単価 As Decimal,  _
                    ByVal サービス種類 As String) As 級地区分2Row
            Dim row級地区分2Row As 級地区分2Row = CType(Me.NewRow,級地区分2Row)
            Dim columnValuesArray() As Object = New Object() {級地区分, 居宅療養管理指導単価, 福祉用具貸与単価, 居宅介護支援単価, 訪問看護単価, 訪問リハビリ単価, 通所介護単価, 通所リハビリ単価, 短期入所生活介護単価, 短期入所療養単価, 介護福祉施設単価, 介護保険施設単価, 介護療養施設単価, 訪問介護単価, 訪問入浴介護単価, 認知症対応型共同生活介護_短期利用以外_単価, 介護予防特定施設入所者生活介護単価, 介護予防訪問介護単価, 介護予防訪問入浴介護単価, 介護予防訪問看護単価, 介護予防訪問リハビリテーション単価, 介護予防通所介護単価, 介護予防通所リハビリテーション単価, 介護予防福祉用具貸与単価, 介護予防短期入所生活介護単価, 介護予防短期入所療養介護_保健施設_単価, 介護予防短期入所療養介護_病院_単価, 介護予防居宅療養管理指導単価, 介護予防認知症対応型共同生活介護_短期利用以外_単価, 特定施設入所者生活介護単価, 介護予防支援単価, 介護予防認知症対応型共同生活介護_短期利用_単価, 夜間対応型訪問介護単価, 認知症対応型通所介護単価, 小規模多機能型居宅介護単価, 介護予防認知症対応型通所介護単価, 介護予防小規模多機能型居宅介護単価, 地域密着型介護福祉施設入所者生活介護単価, 地域密着型特定施設入所者生活介護単価, 認知症対応型共同生活介護_短期利用_単価, サービス種類}
            row級地区分2Row.ItemArray = columnValuesArray
            Me.Rows.Add(row級地区分2Row)
            Return row級地区分2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 級地区分2DataTable = CType(MyBase.Clone,級地区分2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 級地区分2DataTable()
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
        Public Function New級地区分2Row() As 級地区分2Row
            Return CType(Me.NewRow,級地区分2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 級地区分2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(級地区分2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.級地区分2RowChangedEvent) Is Nothing) Then
                RaiseEvent 級地区分2RowChanged(Me, New 級地区分2RowChangeEvent(CType(e.Row,級地区分2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.級地区分2RowChangingEvent) Is Nothing) Then
                RaiseEvent 級地区分2RowChanging(Me, New 級地区分2RowChangeEvent(CType(e.Row,級地区分2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.級地区分2RowDeletedEvent) Is Nothing) Then
                RaiseEvent 級地区分2RowDeleted(Me, New 級地区分2RowChangeEvent(CType(e.Row,級地区分2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.級地区分2RowDeletingEvent) Is Nothing) Then
                RaiseEvent 級地区分2RowDeleting(Me, New 級地区分2RowChangeEvent(CType(e.Row,級地区分2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove級地区分2Row(ByVal row As 級地区分2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As 介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "級地区分2DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
