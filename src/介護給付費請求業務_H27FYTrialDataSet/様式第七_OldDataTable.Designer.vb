Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七_OldDataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第七_OldRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第七_OldRow( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険者番号 As Integer,  _
                    ByVal 居宅介護支援事業者事業所番号 As String,  _
                    ByVal 居宅介護支援事業者事業所名称 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 所在地 As String,  _
                    ByVal 連絡先 As String,  _
                    ByVal 単位数単価 As Single,  _
                    ByVal 公費受給者番号 As Integer,  _
                    ByVal 被保険者番号1 As String,  _
                    ByVal 被保険者番号2 As String,  _
                    ByVal 被保険者番号3 As String,  _
                    ByVal 被保険者番号4 As String,  _
                    ByVal 被保険者番号5 As String,  _
                    ByVal 公費受給者番号11 As String,  _
                    ByVal 公費受給者番号12 As String,  _
                    ByVal 公費受給者番号13 As String,  _
                    ByVal 公費受給者番号14 As String,  _
                    ByVal 公費受給者番号15 As String,  _
                    ByVal 公費受給者番号21 As String,  _
                    ByVal 公費受給者番号22 As String,  _
                    ByVal 公費受給者番号23 As String,  _
                    ByVal 公費受給者番号24 As String,  _
                    ByVal 公費受給者番号25 As String,  _
                    ByVal 公費受給者番号31 As String,  _
                    ByVal 公費受給者番号32 As String,  _
                    ByVal 公費受給者番号33 As String,  _
                    ByVal 公費受給者番号34 As String,  _
                    ByVal 公費受給者番号35 As String,  _
                    ByVal 生年月日1 As String,  _
                    ByVal 生年月日2 As String,  _
                    ByVal 生年月日3 As String,  _
                    ByVal 生年月日4 As String,  _
                    ByVal 生年月日5 As String,  _
                    ByVal 要介護状態区分1 As String,  _
                    ByVal 要介護状態区分2 As String,  _
                    ByVal 要介護状態区分3 As String,  _
                    ByVal 要介護状態区分4 As String,  _
                    ByVal 要介護状態区分5 As String,  _
                    ByVal フリガナ1 As String,  _
                    ByVal 氏名1 As String,  _
                    ByVal フリガナ2 As String,  _
                    ByVal 氏名2 As String,  _
                    ByVal フリガナ3 As String,  _
                    ByVal 氏名3 As String,  _
                    ByVal フリガナ4 As String,  _
                    ByVal 氏名4 As String,  _
                    ByVal フリガナ5 As String,  _
                    ByVal 氏名5 As String,  _
                    ByVal 性別1 As String,  _
                    ByVal 性別2 As String,  _
                    ByVal 性別3 As String,  _
                    ByVal 性別4 As String,  _
                    ByVal 性別5 As String,  _
                    ByVal 認定有効期間開始1 As String,  _
                    ByVal 認定有効期間終了1 As String,  _
                    ByVal 認定有効期間開始2 As String,  _
                    ByVal 認定有効期間終了2 As String,  _
                    ByVal 認定有効期間開始3 As String,  _
                    ByVal 認定有効期間終了3 As String,  _
                    ByVal 認定有効期間開始4 As String,  _
                    ByVal 認定有効期間終了4 As String,  _
                    ByVal 認定有効期間開始5 As String,  _
                    ByVal 認定有効期間終了5 As String,  _
                    ByVal 担当介護支援専門員番号1 As String,  _
                    ByVal 担当介護支援専門員番号2 As String,  _
                    ByVal 担当介護支援専門員番号3 As String,  _
                    ByVal 担当介護支援専門員番号4 As String,  _
                    ByVal 担当介護支援専門員番号5 As String,  _
                    ByVal 居宅サービス計画届出年月日1 As String,  _
                    ByVal 居宅サービス計画届出年月日2 As String,  _
                    ByVal 居宅サービス計画届出年月日3 As String,  _
                    ByVal 居宅サービス計画届出年月日4 As String,  _
                    ByVal 居宅サービス計画届出年月日5 As String,  _
                    ByVal サービスコード1 As String,  _
                    ByVal サービスコード2 As String,  _
                    ByVal サービスコード3 As String,  _
                    ByVal サービスコード4 As String,  _
                    ByVal サービスコード5 As String,  _
                    ByVal 単位数1 As Integer,  _
                    ByVal 単位数2 As Integer,  _
                    ByVal 単位数3 As Integer,  _
                    ByVal 単位数4 As Integer,  _
                    ByVal 単位数5 As Integer,  _
                    ByVal 請求金額1 As Integer,  _
                    ByVal 請求金額2 As Integer,  _
                    ByVal 請求金額3 As Integer,  _
                    ByVal 請求金額4 As Integer,  _
                    ByVal 請求金額5 As Integer,  _
                    ByVal 摘要1 As String,  _
                    ByVal 摘要2 As String,  _
                    ByVal 摘要3 As String,  _
                    ByVal 摘要4 As String,  _
                    ByVal 摘要5 As String,  _
                    ByVal 担当介護支援専門員番号 As String,  _
                    ByVal 給付 As Integer) As 様式第七_OldRow
            Dim row様式第七_OldRow As 様式第七_OldRow = CType(Me.NewRow,様式第七_OldRow)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費2負担者番号, 公費3負担者番号, 実施年月, 保険者番号, 居宅介護支援事業者事業所番号, 居宅介護支援事業者事業所名称, 郵便番号, 所在地, 連絡先, 単位数単価, 公費受給者番号, 被保険者番号1, 被保険者番号2, 被保険者番号3, 被保険者番号4, 被保険者番号5, 公費受給者番号11, 公費受給者番号12, 公費受給者番号13, 公費受給者番号14, 公費受給者番号15, 公費受給者番号21, 公費受給者番号22, 公費受給者番号23, 公費受給者番号24, 公費受給者番号25, 公費受給者番号31, 公費受給者番号32, 公費受給者番号33, 公費受給者番号34, 公費受給者番号35, 生年月日1, 生年月日2, 生年月日3, 生年月日4, 生年月日5, 要介護状態区分1, 要介護状態区分2, 要介護状態区分3, 要介護状態区分4, 要介護状態区分5, フリガナ1, 氏名1, フリガナ2, 氏名2, フリガナ3, 氏名3, フリガナ4, 氏名4, フリガナ5, 氏名5, 性別1, 性別2, 性別3, 性別4, 性別5, 認定有効期間開始1, 認定有効期間終了1, 認定有効期間開始2, 認定有効期間終了2, 認定有効期間開始3, 認定有効期間終了3, 認定有効期間開始4, 認定有効期間終了4, 認定有効期間開始5, 認定有効期間終了5, 担当介護支援専門員番号1, 担当介護支援専門員番号2, 担当介護支援専門員番号3, 担当介護支援専門員番号4, 担当介護支援専門員番号5, 居宅サービス計画届出年月日1, 居宅サービス計画届出年月日2, 居宅サービス計画届出年月日3, 居宅サービス計画届出年月日4, 居宅サービス計画届出年月日5, サービスコード1, サービスコード2, サービスコード3, サービスコード4, サービスコード5, 単位数1, 単位数2, 単位数3, 単位数4, 単位数5, 請求金額1, 請求金額2, 請求金額3, 請求金額4, 請求金額5, 摘要1, 摘要2, 摘要3, 摘要4, 摘要5, 担当介護支援専門員番号, 給付}
            row様式第七_OldRow.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第七_OldRow)
            Return row様式第七_OldRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第七_OldDataTable = CType(MyBase.Clone,様式第七_OldDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第七_OldDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column居宅介護支援事業者事業所番号 = MyBase.Columns("居宅介護支援事業者事業所番号")
            Me.column居宅介護支援事業者事業所名称 = MyBase.Columns("居宅介護支援事業者事業所名称")
            Me.column郵便番号 = MyBase.Columns("郵便番号")
            Me.column所在地 = MyBase.Columns("所在地")
            Me.column連絡先 = MyBase.Columns("連絡先")
            Me.column単位数単価 = MyBase.Columns("単位数単価")
            Me.column公費受給者番号 = MyBase.Columns("公費受給者番号")
            Me.column被保険者番号1 = MyBase.Columns("被保険者番号1")
            Me.column被保険者番号2 = MyBase.Columns("被保険者番号2")
            Me.column被保険者番号3 = MyBase.Columns("被保険者番号3")
            Me.column被保険者番号4 = MyBase.Columns("被保険者番号4")
            Me.column被保険者番号5 = MyBase.Columns("被保険者番号5")
            Me.column公費受給者番号11 = MyBase.Columns("公費受給者番号11")
            Me.column公費受給者番号12 = MyBase.Columns("公費受給者番号12")
            Me.column公費受給者番号13 = MyBase.Columns("公費受給者番号13")
            Me.column公費受給者番号14 = MyBase.Columns("公費受給者番号14")
            Me.column公費受給者番号15 = MyBase.Columns("公費受給者番号15")
            Me.column公費受給者番号21 = MyBase.Columns("公費受給者番号21")
            Me.column公費受給者番号22 = MyBase.Columns("公費受給者番号22")
            Me.column公費受給者番号23 = MyBase.Columns("公費受給者番号23")
            Me.column公費受給者番号24 = MyBase.Columns("公費受給者番号24")
            Me.column公費受給者番号25 = MyBase.Columns("公費受給者番号25")
            Me.column公費受給者番号31 = MyBase.Columns("公費受給者番号31")
            Me.column公費受給者番号32 = MyBase.Columns("公費受給者番号32")
            Me.column公費受給者番号33 = MyBase.Columns("公費受給者番号33")
            Me.column公費受給者番号34 = MyBase.Columns("公費受給者番号34")
            Me.column公費受給者番号35 = MyBase.Columns("公費受給者番号35")
            Me.column生年月日1 = MyBase.Columns("生年月日1")
            Me.column生年月日2 = MyBase.Columns("生年月日2")
            Me.column生年月日3 = MyBase.Columns("生年月日3")
            Me.column生年月日4 = MyBase.Columns("生年月日4")
            Me.column生年月日5 = MyBase.Columns("生年月日5")
            Me.column要介護状態区分1 = MyBase.Columns("要介護状態区分1")
            Me.column要介護状態区分2 = MyBase.Columns("要介護状態区分2")
            Me.column要介護状態区分3 = MyBase.Columns("要介護状態区分3")
            Me.column要介護状態区分4 = MyBase.Columns("要介護状態区分4")
            Me.column要介護状態区分5 = MyBase.Columns("要介護状態区分5")
            Me.columnフリガナ1 = MyBase.Columns("フリガナ1")
            Me.column氏名1 = MyBase.Columns("氏名1")
            Me.columnフリガナ2 = MyBase.Columns("フリガナ2")
            Me.column氏名2 = MyBase.Columns("氏名2")
            Me.columnフリガナ3 = MyBase.Columns("フリガナ3")
            Me.column氏名3 = MyBase.Columns("氏名3")
            Me.columnフリガナ4 = MyBase.Columns("フリガナ4")
            Me.column氏名4 = MyBase.Columns("氏名4")
            Me.columnフリガナ5 = MyBase.Columns("フリガナ5")
            Me.column氏名5 = MyBase.Columns("氏名5")
            Me.column性別1 = MyBase.Columns("性別1")
            Me.column性別2 = MyBase.Columns("性別2")
            Me.column性別3 = MyBase.Columns("性別3")
            Me.column性別4 = MyBase.Columns("性別4")
            Me.column性別5 = MyBase.Columns("性別5")
            Me.column認定有効期間開始1 = MyBase.Columns("認定有効期間開始1")
            Me.column認定有効期間終了1 = MyBase.Columns("認定有効期間終了1")
            Me.column認定有効期間開始2 = MyBase.Columns("認定有効期間開始2")
            Me.column認定有効期間終了2 = MyBase.Columns("認定有効期間終了2")
            Me.column認定有効期間開始3 = MyBase.Columns("認定有効期間開始3")
            Me.column認定有効期間終了3 = MyBase.Columns("認定有効期間終了3")
            Me.column認定有効期間開始4 = MyBase.Columns("認定有効期間開始4")
            Me.column認定有効期間終了4 = MyBase.Columns("認定有効期間終了4")
            Me.column認定有効期間開始5 = MyBase.Columns("認定有効期間開始5")
            Me.column認定有効期間終了5 = MyBase.Columns("認定有効期間終了5")
            Me.column担当介護支援専門員番号1 = MyBase.Columns("担当介護支援専門員番号1")
            Me.column担当介護支援専門員番号2 = MyBase.Columns("担当介護支援専門員番号2")
            Me.column担当介護支援専門員番号3 = MyBase.Columns("担当介護支援専門員番号3")
            Me.column担当介護支援専門員番号4 = MyBase.Columns("担当介護支援専門員番号4")
            Me.column担当介護支援専門員番号5 = MyBase.Columns("担当介護支援専門員番号5")
            Me.column居宅サービス計画届出年月日1 = MyBase.Columns("居宅サービス計画届出年月日1")
            Me.column居宅サービス計画届出年月日2 = MyBase.Columns("居宅サービス計画届出年月日2")
            Me.column居宅サービス計画届出年月日3 = MyBase.Columns("居宅サービス計画届出年月日3")
            Me.column居宅サービス計画届出年月日4 = MyBase.Columns("居宅サービス計画届出年月日4")
            Me.column居宅サービス計画届出年月日5 = MyBase.Columns("居宅サービス計画届出年月日5")
            Me.columnサービスコード1 = MyBase.Columns("サービスコード1")
            Me.columnサービスコード2 = MyBase.Columns("サービスコード2")
            Me.columnサービスコード3 = MyBase.Columns("サービスコード3")
            Me.columnサービスコード4 = MyBase.Columns("サービスコード4")
            Me.columnサービスコード5 = MyBase.Columns("サービスコード5")
            Me.column単位数1 = MyBase.Columns("単位数1")
            Me.column単位数2 = MyBase.Columns("単位数2")
            Me.column単位数3 = MyBase.Columns("単位数3")
            Me.column単位数4 = MyBase.Columns("単位数4")
            Me.column単位数5 = MyBase.Columns("単位数5")
            Me.column請求金額1 = MyBase.Columns("請求金額1")
            Me.column請求金額2 = MyBase.Columns("請求金額2")
            Me.column請求金額3 = MyBase.Columns("請求金額3")
            Me.column請求金額4 = MyBase.Columns("請求金額4")
            Me.column請求金額5 = MyBase.Columns("請求金額5")
            Me.column摘要1 = MyBase.Columns("摘要1")
            Me.column摘要2 = MyBase.Columns("摘要2")
            Me.column摘要3 = MyBase.Columns("摘要3")
            Me.column摘要4 = MyBase.Columns("摘要4")
            Me.column摘要5 = MyBase.Columns("摘要5")
            Me.column担当介護支援専門員番号 = MyBase.Columns("担当介護支援専門員番号")
            Me.column給付 = MyBase.Columns("給付")
        End Sub
        
    End Class
    
End Class
