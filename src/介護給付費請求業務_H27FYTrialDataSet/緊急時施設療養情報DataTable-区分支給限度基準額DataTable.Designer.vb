Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 緊急時施設療養情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 緊急時施設療養情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add緊急時施設療養情報Row(ByVal row As 緊急時施設療養情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add緊急時施設療養情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 緊急時施設療養情報レコード順次番号 As String,  _
                    ByVal 緊急時傷病名1 As String,  _
                    ByVal 緊急時傷病名2 As String,  _
                    ByVal 緊急時傷病名3 As String,  _
                    ByVal 緊急時治療開始年月日1 As String,  _
                    ByVal 緊急時治療開始年月日2 As String,  _
                    ByVal 緊急時治療開始年月日3 As String,  _
                    ByVal 往診日数 As String,  _
                    ByVal 往診医療機関名 As String,  _
                    ByVal 通院日数 As String,  _
                    ByVal 通院医療機関名 As String,  _
                    ByVal 緊急時治療管理単位数 As String,  _
                    ByVal 緊急時治療管理日数 As String,  _
                    ByVal 緊急時治療管理小計 As String,  _
                    ByVal リハビリテーション点数 As String,  _
                    ByVal 処置点数 As String,  _
                    ByVal 手術点数 As String,  _
                    ByVal 麻酔点数 As String,  _
                    ByVal 放射線治療点数 As String,  _
                    ByVal 摘要1 As String,  _
                    ByVal 摘要2 As String,  _
                    ByVal 摘要3 As String,  _
                    ByVal 摘要4 As String,  _
                    ByVal 摘要5 As String,  _
                    ByVal 摘要6 As String,  _
                    ByVal 摘要7 As String,  _
                    ByVal 摘要8 As String,  _
                    ByVal 摘要9 As String,  _
                    ByVal 摘要10 As String,  _
                    ByVal 摘要11 As String,  _
                    ByVal 摘要12 As String,  _
                    ByVal 摘要13 As String,  _
                    ByVal 摘要14 As String,  _
                    ByVal 摘要15 As String,  _
                    ByVal 摘要16 As String,  _
                    ByVal 摘要17 As String,  _
                    ByVal 摘要18 As String,  _
                    ByVal 摘要19 As String,  _
                    ByVal 摘要20 As String,  _
                    ByVal 緊急時施設療養日合計点数 As String) As 緊急時施設療養情報Row
            Dim r As 緊急時施設療養情報Row = CType(Me.NewRow,緊急時施設療養情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, 緊急時施設療養情報レコード順次番号, 緊急時傷病名1, 緊急時傷病名2, 緊急時傷病名3, 緊急時治療開始年月日1, 緊急時治療開始年月日2, 緊急時治療開始年月日3, 往診日数, 往診医療機関名, 通院日数, 通院医療機関名, 緊急時治療管理単位数, 緊急時治療管理日数, 緊急時治療管理小計, リハビリテーション点数, 処置点数, 手術点数, 麻酔点数, 放射線治療点数, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 摘要6, 摘要7, 摘要8, 摘要9, 摘要10, 摘要11, 摘要12, 摘要13, 摘要14, 摘要15, 摘要16, 摘要17, 摘要18, 摘要19, 摘要20, 緊急時施設療養日合計点数}
            r.ItemArray = columnValuesArray
            Me.Rows.Add(r)
            Return r
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 緊急時施設療養情報DataTable = CType(MyBase.Clone,緊急時施設療養情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 緊急時施設療養情報DataTable()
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
            Me.column緊急時施設療養情報レコード順次番号 = MyBase.Columns("緊急時施設療養情報レコード順次番号")
            Me.column緊急時傷病名1 = MyBase.Columns("緊急時傷病名1")
            Me.column緊急時傷病名2 = MyBase.Columns("緊急時傷病名2")
            Me.column緊急時傷病名3 = MyBase.Columns("緊急時傷病名3")
            Me.column緊急時治療開始年月日1 = MyBase.Columns("緊急時治療開始年月日1")
            Me.column緊急時治療開始年月日2 = MyBase.Columns("緊急時治療開始年月日2")
            Me.column緊急時治療開始年月日3 = MyBase.Columns("緊急時治療開始年月日3")
            Me.column往診日数 = MyBase.Columns("往診日数")
            Me.column往診医療機関名 = MyBase.Columns("往診医療機関名")
            Me.column通院日数 = MyBase.Columns("通院日数")
            Me.column通院医療機関名 = MyBase.Columns("通院医療機関名")
            Me.column緊急時治療管理単位数 = MyBase.Columns("緊急時治療管理単位数")
            Me.column緊急時治療管理日数 = MyBase.Columns("緊急時治療管理日数")
            Me.column緊急時治療管理小計 = MyBase.Columns("緊急時治療管理小計")
            Me.columnリハビリテーション点数 = MyBase.Columns("リハビリテーション点数")
            Me.column処置点数 = MyBase.Columns("処置点数")
            Me.column手術点数 = MyBase.Columns("手術点数")
            Me.column麻酔点数 = MyBase.Columns("麻酔点数")
            Me.column放射線治療点数 = MyBase.Columns("放射線治療点数")
            Me.column摘要1 = MyBase.Columns("摘要1")
            Me.column摘要2 = MyBase.Columns("摘要2")
            Me.column摘要3 = MyBase.Columns("摘要3")
            Me.column摘要4 = MyBase.Columns("摘要4")
            Me.column摘要5 = MyBase.Columns("摘要5")
            Me.column摘要6 = MyBase.Columns("摘要6")
            Me.column摘要7 = MyBase.Columns("摘要7")
            Me.column摘要8 = MyBase.Columns("摘要8")
            Me.column摘要9 = MyBase.Columns("摘要9")
            Me.column摘要10 = MyBase.Columns("摘要10")
            Me.column摘要11 = MyBase.Columns("摘要11")
            Me.column摘要12 = MyBase.Columns("摘要12")
            Me.column摘要13 = MyBase.Columns("摘要13")
            Me.column摘要14 = MyBase.Columns("摘要14")
            Me.column摘要15 = MyBase.Columns("摘要15")
            Me.column摘要16 = MyBase.Columns("摘要16")
            Me.column摘要17 = MyBase.Columns("摘要17")
            Me.column摘要18 = MyBase.Columns("摘要18")
            Me.column摘要19 = MyBase.Columns("摘要19")
            Me.column摘要20 = MyBase.Columns("摘要20")
            Me.column緊急時施設療養日合計点数 = MyBase.Columns("緊急時施設療養日合計点数")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column緊急時施設療養情報レコード順次番号 = New Global.System.Data.DataColumn("緊急時施設療養情報レコード順次番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時施設療養情報レコード順次番号)
            Me.column緊急時傷病名1 = New Global.System.Data.DataColumn("緊急時傷病名1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名1)
            Me.column緊急時傷病名2 = New Global.System.Data.DataColumn("緊急時傷病名2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名2)
            Me.column緊急時傷病名3 = New Global.System.Data.DataColumn("緊急時傷病名3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時傷病名3)
            Me.column緊急時治療開始年月日1 = New Global.System.Data.DataColumn("緊急時治療開始年月日1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療開始年月日1)
            Me.column緊急時治療開始年月日2 = New Global.System.Data.DataColumn("緊急時治療開始年月日2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療開始年月日2)
            Me.column緊急時治療開始年月日3 = New Global.System.Data.DataColumn("緊急時治療開始年月日3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療開始年月日3)
            Me.column往診日数 = New Global.System.Data.DataColumn("往診日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column往診日数)
            Me.column往診医療機関名 = New Global.System.Data.DataColumn("往診医療機関名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column往診医療機関名)
            Me.column通院日数 = New Global.System.Data.DataColumn("通院日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通院日数)
            Me.column通院医療機関名 = New Global.System.Data.DataColumn("通院医療機関名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通院医療機関名)
            Me.column緊急時治療管理単位数 = New Global.System.Data.DataColumn("緊急時治療管理単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理単位数)
            Me.column緊急時治療管理日数 = New Global.System.Data.DataColumn("緊急時治療管理日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理日数)
            Me.column緊急時治療管理小計 = New Global.System.Data.DataColumn("緊急時治療管理小計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時治療管理小計)
            Me.columnリハビリテーション点数 = New Global.System.Data.DataColumn("リハビリテーション点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリハビリテーション点数)
            Me.column処置点数 = New Global.System.Data.DataColumn("処置点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column処置点数)
            Me.column手術点数 = New Global.System.Data.DataColumn("手術点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column手術点数)
            Me.column麻酔点数 = New Global.System.Data.DataColumn("麻酔点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column麻酔点数)
            Me.column放射線治療点数 = New Global.System.Data.DataColumn("放射線治療点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column放射線治療点数)
            Me.column摘要1 = New Global.System.Data.DataColumn("摘要1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要1)
            Me.column摘要2 = New Global.System.Data.DataColumn("摘要2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要2)
            Me.column摘要3 = New Global.System.Data.DataColumn("摘要3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要3)
            Me.column摘要4 = New Global.System.Data.DataColumn("摘要4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要4)
            Me.column摘要5 = New Global.System.Data.DataColumn("摘要5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要5)
            Me.column摘要6 = New Global.System.Data.DataColumn("摘要6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要6)
            Me.column摘要7 = New Global.System.Data.DataColumn("摘要7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要7)
            Me.column摘要8 = New Global.System.Data.DataColumn("摘要8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要8)
            Me.column摘要9 = New Global.System.Data.DataColumn("摘要9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要9)
            Me.column摘要10 = New Global.System.Data.DataColumn("摘要10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要10)
            Me.column摘要11 = New Global.System.Data.DataColumn("摘要11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要11)
            Me.column摘要12 = New Global.System.Data.DataColumn("摘要12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要12)
            Me.column摘要13 = New Global.System.Data.DataColumn("摘要13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要13)
            Me.column摘要14 = New Global.System.Data.DataColumn("摘要14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要14)
            Me.column摘要15 = New Global.System.Data.DataColumn("摘要15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要15)
            Me.column摘要16 = New Global.System.Data.DataColumn("摘要16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要16)
            Me.column摘要17 = New Global.System.Data.DataColumn("摘要17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要17)
            Me.column摘要18 = New Global.System.Data.DataColumn("摘要18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要18)
            Me.column摘要19 = New Global.System.Data.DataColumn("摘要19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要19)
            Me.column摘要20 = New Global.System.Data.DataColumn("摘要20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要20)
            Me.column緊急時施設療養日合計点数 = New Global.System.Data.DataColumn("緊急時施設療養日合計点数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column緊急時施設療養日合計点数)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column緊急時施設療養情報レコード順次番号.MaxLength = 2
            Me.column緊急時傷病名1.MaxLength = 40
            Me.column緊急時傷病名2.MaxLength = 40
            Me.column緊急時傷病名3.MaxLength = 40
            Me.column緊急時治療開始年月日1.MaxLength = 8
            Me.column緊急時治療開始年月日2.MaxLength = 8
            Me.column緊急時治療開始年月日3.MaxLength = 8
            Me.column往診日数.MaxLength = 2
            Me.column往診医療機関名.MaxLength = 40
            Me.column通院日数.MaxLength = 2
            Me.column通院医療機関名.MaxLength = 40
            Me.column緊急時治療管理単位数.MaxLength = 6
            Me.column緊急時治療管理日数.MaxLength = 2
            Me.column緊急時治療管理小計.MaxLength = 7
            Me.columnリハビリテーション点数.MaxLength = 7
            Me.column処置点数.MaxLength = 7
            Me.column手術点数.MaxLength = 7
            Me.column麻酔点数.MaxLength = 7
            Me.column放射線治療点数.MaxLength = 7
            Me.column摘要1.MaxLength = 64
            Me.column摘要2.MaxLength = 64
            Me.column摘要3.MaxLength = 64
            Me.column摘要4.MaxLength = 64
            Me.column摘要5.MaxLength = 64
            Me.column摘要6.MaxLength = 64
            Me.column摘要7.MaxLength = 64
            Me.column摘要8.MaxLength = 64
            Me.column摘要9.MaxLength = 64
            Me.column摘要10.MaxLength = 64
            Me.column摘要11.MaxLength = 64
            Me.column摘要12.MaxLength = 64
            Me.column摘要13.MaxLength = 64
            Me.column摘要14.MaxLength = 64
            Me.column摘要15.MaxLength = 64
            Me.column摘要16.MaxLength = 64
            Me.column摘要17.MaxLength = 64
            Me.column摘要18.MaxLength = 64
            Me.column摘要19.MaxLength = 64
            Me.column摘要20.MaxLength = 64
            Me.column緊急時施設療養日合計点数.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New緊急時施設療養情報Row() As 緊急時施設療養情報Row
            Return CType(Me.NewRow,緊急時施設療養情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 緊急時施設療養情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(緊急時施設療養情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.緊急時施設療養情報RowChangedEvent) Is Nothing) Then
                RaiseEvent 緊急時施設療養情報RowChanged(Me, New 緊急時施設療養情報RowChangeEvent(CType(e.Row,緊急時施設療養情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.緊急時施設療養情報RowChangingEvent) Is Nothing) Then
                RaiseEvent 緊急時施設療養情報RowChanging(Me, New 緊急時施設療養情報RowChangeEvent(CType(e.Row,緊急時施設療養情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.緊急時施設療養情報RowDeletedEvent) Is Nothing) Then
                RaiseEvent 緊急時施設療養情報RowDeleted(Me, New 緊急時施設療養情報RowChangeEvent(CType(e.Row,緊急時施設療養情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.緊急時施設療養情報RowDeletingEvent) Is Nothing) Then
                RaiseEvent 緊急時施設療養情報RowDeleting(Me, New 緊急時施設療養情報RowChangeEvent(CType(e.Row,緊急時施設療養情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove緊急時施設療養情報Row(ByVal row As 緊急時施設療養情報Row)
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
            attribute2.FixedValue = "緊急時施設療養情報DataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 区分支給限度基準額DataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分支給限度基準額Row)
        
        Private column介護区分 As Global.System.Data.DataColumn
        
        Private column区分支給限度基準額 As Global.System.Data.DataColumn
        
        Private column外部サービス利用型の限度額 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 区分支給限度基準額RowChanging As 区分支給限度基準額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 区分支給限度基準額RowChanged As 区分支給限度基準額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 区分支給限度基準額RowDeleting As 区分支給限度基準額RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 区分支給限度基準額RowDeleted As 区分支給限度基準額RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "区分支給限度基準額"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
    End Class
    
End Class
