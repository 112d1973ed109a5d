' Fills the first worksheet of an existing Excel workbook in Documents with amounts from one row
' of the Access table 様式第二. The row is chosen by the service month and 整理番号 shown on
' 提供サービス_実績フォロー. Most amounts are written one character per cell, right-aligned into six cells
' four columns apart. Many are copied into three blocks of rows spaced 62 apart. The per-program
' totals read back ones-digit cells written by the earlier loops, so the order of the loops
' matters. The workbook is saved back under its own name, and once Excel has started it is quit in
' the Finally block whether or not a step fails.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二の二複数公費3作成

    Public Sub 様式第二4()

        'Excelアプリケーション
        Dim objEXCEL As New Excel.Application
        ' The Try begins right after Excel is started. A failure anywhere below, whether opening
        ' the workbook, running the query or writing a cell, still reaches the Finally block that
        ' quits this Excel instance.
        Try
        Dim objXLS As Excel.Workbook
        ' All workbook access goes through the Workbooks collection of the hidden instance created
        ' above, not through any Excel window the user may already have open.
        Dim objXLSS As Excel.Workbooks = objEXCEL.Workbooks

        'エクセルシート
        Dim objSheet As Excel.Worksheet
        Dim objSheets As Excel.Sheets

        'データベースのオープン
        Dim subCn As System.Data.OleDb.OleDbConnection
        Dim subDataAdapter As System.Data.OleDb.OleDbDataAdapter
        ' Holds the single query result; every value written to the sheet is read from its first
        ' row, subDS(0).
        Dim subDS As System.Data.DataTable

        ' The workbook is opened from Documents under a name built from the client name and service
        ' month, so that file must already exist there. The filled result is saved back to it.
        Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"


        'オープンするExcelファイル
        objXLS = objXLSS.Open(path, , False)

        'シートの選択
        objSheets = objXLS.Worksheets
        ' Only the first worksheet is filled; every .Cells call in the With block below targets
        ' it.
        objSheet = objSheets.Item(1)

        ' Excel stays hidden while the cells are filled, and nothing below makes it visible before
        ' Quit.
        objEXCEL.Visible = False

        objEXCEL.Visible = False


        ' The database path is fixed. The Jet 4.0 OLE DB provider named here runs only in a 32-bit
        ' process.
        subCn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        subCn.Open()

        ' The month is passed as a parameter, but 整理番号 is inlined through Val, which always yields
        ' a number. For example, "0123" becomes 123, "12abc" becomes 12 and a blank box becomes 0.
        subDataAdapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), subCn)
        ' OleDb binds parameters by position, so this value fills the single ? in the query and
        ' the name "@実施年月" is not matched against anything.
        subDataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        subDS = New System.Data.DataTable
        ' Every later read uses subDS(0). If no row matches, that index throws, and control goes
        ' straight to the Finally block with the workbook unsaved.
        subDataAdapter.Fill(subDS)
        ' The connection can close here because all later reads come from the in-memory DataTable.
        subCn.Close()

        'Excelシートの書き込み
        With objSheet

            ' Only passes 1 and 2 do any work; pass 3 matches neither If. The loop therefore runs
            ' the 公費請求額13 block once and then the intH31 block once.
            For i As Integer = 1 To 3 Step 1
                '公費請求額

                If i = 1 Then
                    ' Writes 公費請求額13 into the first block only, on row 54, columns 73 to 93.
                    If Not IsDBNull(subDS(0)("公費請求額13").ToString) = True Then
                        ' The text is split by its length into the cells at columns 73, 77, 81,
                        ' 85, 89 and 93, right-aligned. For "1234" (length 4), columns 73 and 77
                        ' stay blank, 81 gets "1", 85 "2", 89 "3" and 93 "4". Text longer than six
                        ' characters matches no length test, so only its last character appears.
                        .Cells(54 + 62 * (i - 1), 73) = IIf(Len(subDS(0)("公費請求額13").ToString) = 6, Left(subDS(0)("公費請求額13").ToString, 1), "")
                        .Cells(54 + 62 * (i - 1), 77) = IIf(Len(subDS(0)("公費請求額13").ToString) = 6, Mid(subDS(0)("公費請求額13").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 5, Left(subDS(0)("公費請求額13").ToString, 1), ""))
                        .Cells(54 + 62 * (i - 1), 81) = IIf(Len(subDS(0)("公費請求額13").ToString) = 6, Mid(subDS(0)("公費請求額13").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 5, Mid(subDS(0)("公費請求額13").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 4, Left(subDS(0)("公費請求額13").ToString, 1), "")))
                        .Cells(54 + 62 * (i - 1), 85) = IIf(Len(subDS(0)("公費請求額13").ToString) = 6, Mid(subDS(0)("公費請求額13").ToString, 4, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 5, Mid(subDS(0)("公費請求額13").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 4, Mid(subDS(0)("公費請求額13").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 3, Left(subDS(0)("公費請求額13").ToString, 1), ""))))
                        ' Column 89 is the tens place. For a two-character value such as "45",
                        ' Left gives "4" here and column 93 then gets "5".
                        .Cells(54 + 62 * (i - 1), 89) = IIf(Len(subDS(0)("公費請求額13").ToString) = 6, Mid(subDS(0)("公費請求額13").ToString, 5, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 5, Mid(subDS(0)("公費請求額13").ToString, 4, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 4, Mid(subDS(0)("公費請求額13").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 3, Mid(subDS(0)("公費請求額13").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額13").ToString) = 2, Left(subDS(0)("公費請求額13").ToString, 1), "")))))
                        ' Comparing the text with 0 converts it to a number. A stored zero
                        ' therefore leaves even the ones cell blank, and the whole field shows
                        ' nothing.
                        .Cells(54 + 62 * (i - 1), 93) = IIf(subDS(0)("公費請求額13").ToString = 0, "", Right(subDS(0)("公費請求額13").ToString, 1))
                    End If
                End If

                '公費負担額の計算(単位数合計-自己負担額)、（｛単位数×単位数単価×（公費負担率－本人負担率）／100－利用者負担額）
                '①公費対象単位数　×　単位数単価　×　公費の負担率3　－　利用者負担額2　＝公費負担額3

                If i = 2 Then
                    '保険請求額
                    Dim intH31 As Integer
                    ' Units × unit price × (public rate − insurance rate) / 100, truncated by Int,
                    ' then minus the user burden. Example: 1234 units at price 10.72 with rates
                    ' 100 and 90 gives 1234 × 10.72 × 10 / 100 = 1322.848, truncated to 1322. With
                    ' a burden of 300 the result is 1022. A blank field counts as 0.
                    intH31 = Int(Val(subDS(0)("公費分単位数13").ToString) * Val(subDS(0)("単位数単価3").ToString) * (Val(subDS(0)("公費2給付率").ToString) - Val(subDS(0)("保険給付率").ToString)) / 100) - Val(subDS(0)("利用者負担額3").ToString)       '公費負担額の小数点以下を切捨する
                    ' intH31 goes to row 116 (54 + 62), columns 25 to 45, with the same
                    ' right-aligned split. A negative result keeps its sign as a character: -5 has
                    ' length 2, so column 41 gets "-" and column 45 gets "5".
                    .Cells(54 + 62 * (i - 1), 25) = IIf(Len(CStr(intH31)) = 6, Left(intH31, 1), "")
                    .Cells(54 + 62 * (i - 1), 29) = IIf(Len(CStr(intH31)) = 6, Mid(intH31, 2, 1), IIf(Len(CStr(intH31)) = 5, Left(intH31, 1), ""))
                    .Cells(54 + 62 * (i - 1), 33) = IIf(Len(CStr(intH31)) = 6, Mid(intH31, 3, 1), IIf(Len(CStr(intH31)) = 5, Mid(intH31, 2, 1), IIf(Len(CStr(intH31)) = 4, Left(intH31, 1), "")))
                    .Cells(54 + 62 * (i - 1), 37) = IIf(Len(CStr(intH31)) = 6, Mid(intH31, 4, 1), IIf(Len(CStr(intH31)) = 5, Mid(intH31, 3, 1), IIf(Len(CStr(intH31)) = 4, Mid(intH31, 2, 1), IIf(Len(CStr(intH31)) = 3, Left(intH31, 1), ""))))
                    .Cells(54 + 62 * (i - 1), 41) = IIf(Len(CStr(intH31)) = 6, Mid(intH31, 5, 1), IIf(Len(CStr(intH31)) = 5, Mid(intH31, 4, 1), IIf(Len(CStr(intH31)) = 4, Mid(intH31, 3, 1), IIf(Len(CStr(intH31)) = 3, Mid(intH31, 2, 1), IIf(Len(CStr(intH31)) = 2, Left(intH31, 1), "")))))
                    ' A result of 0 has length 1, so every other cell is already blank and this
                    ' test blanks the last one too.
                    .Cells(54 + 62 * (i - 1), 45) = IIf(intH31 = 0, "", Right(intH31, 1))
                End If

            Next i

            ' Same shape as the loop above. Pass 1 writes 公費請求額14 into row 54, columns 97 to 117,
            ' pass 2 computes intH32, and pass 3 does nothing.
            For i As Integer = 1 To 3 Step 1
                If i = 1 Then
                    If Not IsDBNull(subDS(0)("公費請求額14").ToString) = True Then
                        .Cells(54 + 62 * (i - 1), 97) = IIf(Len(subDS(0)("公費請求額14").ToString) = 6, Left(subDS(0)("公費請求額14").ToString, 1), "")
                        .Cells(54 + 62 * (i - 1), 101) = IIf(Len(subDS(0)("公費請求額14").ToString) = 6, Mid(subDS(0)("公費請求額14").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 5, Left(subDS(0)("公費請求額14").ToString, 1), ""))
                        .Cells(54 + 62 * (i - 1), 105) = IIf(Len(subDS(0)("公費請求額14").ToString) = 6, Mid(subDS(0)("公費請求額14").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 5, Mid(subDS(0)("公費請求額14").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 4, Left(subDS(0)("公費請求額14").ToString, 1), "")))
                        .Cells(54 + 62 * (i - 1), 109) = IIf(Len(subDS(0)("公費請求額14").ToString) = 6, Mid(subDS(0)("公費請求額14").ToString, 4, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 5, Mid(subDS(0)("公費請求額14").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 4, Mid(subDS(0)("公費請求額14").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 3, Left(subDS(0)("公費請求額14").ToString, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 113) = IIf(Len(subDS(0)("公費請求額14").ToString) = 6, Mid(subDS(0)("公費請求額14").ToString, 5, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 5, Mid(subDS(0)("公費請求額14").ToString, 4, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 4, Mid(subDS(0)("公費請求額14").ToString, 3, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 3, Mid(subDS(0)("公費請求額14").ToString, 2, 1), IIf(Len(subDS(0)("公費請求額14").ToString) = 2, Left(subDS(0)("公費請求額14").ToString, 1), "")))))
                        ' As with 公費請求額13, a stored zero leaves this ones cell, and so the whole
                        ' field, blank.
                        .Cells(54 + 62 * (i - 1), 117) = IIf(subDS(0)("公費請求額14").ToString = 0, "", Right(subDS(0)("公費請求額14").ToString, 1))
                    End If
                End If

                '公費負担額の計算(単位数合計-自己負担額)、（｛単位数×単位数単価×（公費負担率－本人負担率）／100－利用者負担額）
                '①公費対象単位数　×　単位数単価　×　公費の負担率3　－　利用者負担額2　＝公費負担額3

                If i = 2 Then
                    '保険請求額
                    Dim intH32 As Integer
                    ' Same calculation as intH31, but from 公費分単位数14, 単位数単価4 and 利用者負担額4, using the
                    ' same two rates 公費2給付率 and 保険給付率.
                    intH32 = Int(Val(subDS(0)("公費分単位数14").ToString) * Val(subDS(0)("単位数単価4").ToString) * (Val(subDS(0)("公費2給付率").ToString) - Val(subDS(0)("保険給付率").ToString)) / 100) - Val(subDS(0)("利用者負担額4").ToString)       '公費負担額の小数点以下を切捨する
                    .Cells(54 + 62 * (i - 1), 25) = IIf(Len(CStr(intH32)) = 6, Left(intH32, 1), "")
                    .Cells(54 + 62 * (i - 1), 29) = IIf(Len(CStr(intH32)) = 6, Mid(intH32, 2, 1), IIf(Len(CStr(intH32)) = 5, Left(intH32, 1), ""))
                    .Cells(54 + 62 * (i - 1), 33) = IIf(Len(CStr(intH32)) = 6, Mid(intH32, 3, 1), IIf(Len(CStr(intH32)) = 5, Mid(intH32, 2, 1), IIf(Len(CStr(intH32)) = 4, Left(intH32, 1), "")))
                    .Cells(54 + 62 * (i - 1), 37) = IIf(Len(CStr(intH32)) = 6, Mid(intH32, 4, 1), IIf(Len(CStr(intH32)) = 5, Mid(intH32, 3, 1), IIf(Len(CStr(intH32)) = 4, Mid(intH32, 2, 1), IIf(Len(CStr(intH32)) = 3, Left(intH32, 1), ""))))
                    .Cells(54 + 62 * (i - 1), 41) = IIf(Len(CStr(intH32)) = 6, Mid(intH32, 5, 1), IIf(Len(CStr(intH32)) = 5, Mid(intH32, 4, 1), IIf(Len(CStr(intH32)) = 4, Mid(intH32, 3, 1), IIf(Len(CStr(intH32)) = 3, Mid(intH32, 2, 1), IIf(Len(CStr(intH32)) = 2, Left(intH32, 1), "")))))
                    .Cells(54 + 62 * (i - 1), 45) = IIf(intH32 = 0, "", Right(intH32, 1))
                End If

            Next i

            '公費の本人負担額
            For i As Integer = 1 To 3 Step 1
                ' Unlike the loops above, this loop and the ones after it write the same value
                ' into all three blocks. Here that is rows 55, 117 and 179, columns 25 to 45.
                If Not IsDBNull(subDS(0)("公費分本人負担11").ToString) = True Then
                    .Cells(55 + 62 * (i - 1), 25) = IIf(Len(subDS(0)("公費分本人負担11").ToString) = 6, Left(subDS(0)("公費分本人負担11").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 29) = IIf(Len(subDS(0)("公費分本人負担11").ToString) = 6, Mid(subDS(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 5, Left(subDS(0)("公費分本人負担11").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 33) = IIf(Len(subDS(0)("公費分本人負担11").ToString) = 6, Mid(subDS(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 5, Mid(subDS(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 4, Left(subDS(0)("公費分本人負担11").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 37) = IIf(Len(subDS(0)("公費分本人負担11").ToString) = 6, Mid(subDS(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 5, Mid(subDS(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 4, Mid(subDS(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 3, Left(subDS(0)("公費分本人負担11").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 41) = IIf(Len(subDS(0)("公費分本人負担11").ToString) = 6, Mid(subDS(0)("公費分本人負担11").ToString, 5, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 5, Mid(subDS(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 4, Mid(subDS(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 3, Mid(subDS(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担11").ToString) = 2, Left(subDS(0)("公費分本人負担11").ToString, 1), "")))))
                    ' The ones cell has no zero test, so a zero 公費分本人負担11 shows "0". The 12, 13
                    ' and 14 fields below leave a zero blank instead.
                    .Cells(55 + 62 * (i - 1), 45) = Right(subDS(0)("公費分本人負担11").ToString, 1)
                End If
            Next

            ' 公費分本人負担12 fills columns 49 to 69 on rows 55, 117 and 179.
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("公費分本人負担12").ToString) = True Then
                    .Cells(55 + 62 * (i - 1), 49) = IIf(Len(subDS(0)("公費分本人負担12").ToString) = 6, Left(subDS(0)("公費分本人負担12").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 53) = IIf(Len(subDS(0)("公費分本人負担12").ToString) = 6, Mid(subDS(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 5, Left(subDS(0)("公費分本人負担12").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 57) = IIf(Len(subDS(0)("公費分本人負担12").ToString) = 6, Mid(subDS(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 5, Mid(subDS(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 4, Left(subDS(0)("公費分本人負担12").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 61) = IIf(Len(subDS(0)("公費分本人負担12").ToString) = 6, Mid(subDS(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 5, Mid(subDS(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 4, Mid(subDS(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 3, Left(subDS(0)("公費分本人負担12").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 65) = IIf(Len(subDS(0)("公費分本人負担12").ToString) = 6, Mid(subDS(0)("公費分本人負担12").ToString, 5, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 5, Mid(subDS(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 4, Mid(subDS(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 3, Mid(subDS(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担12").ToString) = 2, Left(subDS(0)("公費分本人負担12").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 69) = IIf(subDS(0)("公費分本人負担12").ToString = 0, "", Right(subDS(0)("公費分本人負担12").ToString, 1))
                End If
            Next

            ' 公費分本人負担13 fills columns 73 to 93 on the same three rows.
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("公費分本人負担13").ToString) = True Then
                    .Cells(55 + 62 * (i - 1), 73) = IIf(Len(subDS(0)("公費分本人負担13").ToString) = 6, Left(subDS(0)("公費分本人負担13").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 77) = IIf(Len(subDS(0)("公費分本人負担13").ToString) = 6, Mid(subDS(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 5, Left(subDS(0)("公費分本人負担13").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 81) = IIf(Len(subDS(0)("公費分本人負担13").ToString) = 6, Mid(subDS(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 5, Mid(subDS(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 4, Left(subDS(0)("公費分本人負担13").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 85) = IIf(Len(subDS(0)("公費分本人負担13").ToString) = 6, Mid(subDS(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 5, Mid(subDS(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 4, Mid(subDS(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 3, Left(subDS(0)("公費分本人負担13").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 89) = IIf(Len(subDS(0)("公費分本人負担13").ToString) = 6, Mid(subDS(0)("公費分本人負担13").ToString, 5, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 5, Mid(subDS(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 4, Mid(subDS(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 3, Mid(subDS(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担13").ToString) = 2, Left(subDS(0)("公費分本人負担13").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 93) = IIf(subDS(0)("公費分本人負担13").ToString = 0, "", Right(subDS(0)("公費分本人負担13").ToString, 1))
                End If
            Next

            ' 公費分本人負担14 fills columns 97 to 117 on the same three rows. With the loops above, this
            ' covers columns 25 to 117 of each row.
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("公費分本人負担14").ToString) = True Then
                    .Cells(55 + 62 * (i - 1), 97) = IIf(Len(subDS(0)("公費分本人負担14").ToString) = 6, Left(subDS(0)("公費分本人負担14").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 101) = IIf(Len(subDS(0)("公費分本人負担14").ToString) = 6, Mid(subDS(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 5, Left(subDS(0)("公費分本人負担14").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 105) = IIf(Len(subDS(0)("公費分本人負担14").ToString) = 6, Mid(subDS(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 5, Mid(subDS(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 4, Left(subDS(0)("公費分本人負担14").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 109) = IIf(Len(subDS(0)("公費分本人負担14").ToString) = 6, Mid(subDS(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 5, Mid(subDS(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 4, Mid(subDS(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 3, Left(subDS(0)("公費分本人負担14").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 113) = IIf(Len(subDS(0)("公費分本人負担14").ToString) = 6, Mid(subDS(0)("公費分本人負担14").ToString, 5, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 5, Mid(subDS(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 4, Mid(subDS(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 3, Mid(subDS(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担14").ToString) = 2, Left(subDS(0)("公費分本人負担14").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 117) = IIf(subDS(0)("公費分本人負担14").ToString = 0, "", Right(subDS(0)("公費分本人負担14").ToString, 1))
                End If

            Next

            '保険請求額
            For i As Integer = 1 To 3 Step 1
                ' 保険請求額合計 is copied into rows 52, 114 and 176 at columns 121 to 141. Its ones cell
                ' has no zero test, so zero shows "0".
                If Not IsDBNull(subDS(0)("保険請求額合計").ToString) = True Then
                    .Cells(52 + 62 * (i - 1), 121) = IIf(Len(subDS(0)("保険請求額合計").ToString) = 6, Left(subDS(0)("保険請求額合計").ToString, 1), "")
                    .Cells(52 + 62 * (i - 1), 125) = IIf(Len(subDS(0)("保険請求額合計").ToString) = 6, Mid(subDS(0)("保険請求額合計").ToString, 2, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 5, Left(subDS(0)("保険請求額合計").ToString, 1), ""))
                    .Cells(52 + 62 * (i - 1), 129) = IIf(Len(subDS(0)("保険請求額合計").ToString) = 6, Mid(subDS(0)("保険請求額合計").ToString, 3, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 5, Mid(subDS(0)("保険請求額合計").ToString, 2, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 4, Left(subDS(0)("保険請求額合計").ToString, 1), "")))
                    .Cells(52 + 62 * (i - 1), 133) = IIf(Len(subDS(0)("保険請求額合計").ToString) = 6, Mid(subDS(0)("保険請求額合計").ToString, 4, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 5, Mid(subDS(0)("保険請求額合計").ToString, 3, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 4, Mid(subDS(0)("保険請求額合計").ToString, 2, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 3, Left(subDS(0)("保険請求額合計").ToString, 1), ""))))
                    .Cells(52 + 62 * (i - 1), 137) = IIf(Len(subDS(0)("保険請求額合計").ToString) = 6, Mid(subDS(0)("保険請求額合計").ToString, 5, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 5, Mid(subDS(0)("保険請求額合計").ToString, 4, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 4, Mid(subDS(0)("保険請求額合計").ToString, 3, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 3, Mid(subDS(0)("保険請求額合計").ToString, 2, 1), IIf(Len(subDS(0)("保険請求額合計").ToString) = 2, Left(subDS(0)("保険請求額合計").ToString, 1), "")))))
                    .Cells(52 + 62 * (i - 1), 141) = Right(subDS(0)("保険請求額合計").ToString, 1)
                End If
            Next

            '利用者負担額の合計
            For i As Integer = 1 To 3 Step 1
                ' 利用者負担額合計 uses the next rows down (53, 115 and 177), with the same columns and
                ' the same untested ones cell.
                If Not IsDBNull(subDS(0)("利用者負担額合計").ToString) = True Then
                    .Cells(53 + 62 * (i - 1), 121) = IIf(Len(subDS(0)("利用者負担額合計").ToString) = 6, Left(subDS(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(53 + 62 * (i - 1), 125) = IIf(Len(subDS(0)("利用者負担額合計").ToString) = 6, Mid(subDS(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 5, Left(subDS(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(53 + 62 * (i - 1), 129) = IIf(Len(subDS(0)("利用者負担額合計").ToString) = 6, Mid(subDS(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 5, Mid(subDS(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 4, Left(subDS(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(53 + 62 * (i - 1), 133) = IIf(Len(subDS(0)("利用者負担額合計").ToString) = 6, Mid(subDS(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 5, Mid(subDS(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 4, Mid(subDS(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 3, Left(subDS(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(53 + 62 * (i - 1), 137) = IIf(Len(subDS(0)("利用者負担額合計").ToString) = 6, Mid(subDS(0)("利用者負担額合計").ToString, 5, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 5, Mid(subDS(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 4, Mid(subDS(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 3, Mid(subDS(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(subDS(0)("利用者負担額合計").ToString) = 2, Left(subDS(0)("利用者負担額合計").ToString, 1), "")))))
                    .Cells(53 + 62 * (i - 1), 141) = Right(subDS(0)("利用者負担額合計").ToString, 1)
                End If
            Next

            ' Each pass handles one public program. Pass i sums the 公費請求額 fields i1 to i4 and
            ' writes the total to row 54 + 62 × (i − 1), columns 121 to 141: rows 54, 116 and 178.
            For i As Integer = 1 To 3 Step 1
                If i = 1 Then
                    ' The total is written only when the matching recipient number box on 利用者登録 is
                    ' not empty; otherwise these cells keep what the workbook already held. The
                    ' outcome depends on that form's state at call time, not on the database row.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        Dim intI1 As Integer
                        Dim intI2 As Integer
                        Dim intI3 As Integer
                        Dim intI4 As Integer
                        If IsDBNull(subDS(0)("公費請求額11").ToString) = True Then
                            intI1 = 0
                        Else
                            ' The text goes into an Integer by implicit conversion, so the field
                            ' must hold numeric text.
                            intI1 = subDS(0)("公費請求額11").ToString
                        End If
                        If IsDBNull(subDS(0)("公費請求額12").ToString) = True Then
                            intI2 = 0
                        Else
                            ' This method writes nothing to row 54, column 69, so whether 公費請求額12
                            ' is counted depends on what that cell holds in the workbook as
                            ' opened.
                            If .Cells(54, 69) = 0 Then
                                intI2 = 0
                            Else
                                intI2 = subDS(0)("公費請求額12").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額13").ToString) = True Then
                            intI3 = 0
                        Else
                            ' This reads back the cell written by the 公費請求額13 loop above, so that
                            ' loop must run first. A blank there means the amount was zero, so
                            ' counting it as 0 changes nothing in the sum.
                            If .Cells(54, 93) = "" Then
                                intI3 = 0
                            Else
                                intI3 = subDS(0)("公費請求額13").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額14").ToString) = True Then
                            intI4 = 0
                        Else
                            ' Reads back the ones cell written by the 公費請求額14 loop, which must
                            ' therefore stay ahead of this block.
                            If .Cells(54, 117) = "" Then
                                intI4 = 0
                            Else
                                intI4 = subDS(0)("公費請求額14").ToString
                            End If
                        End If
                        Dim intI As Integer
                        ' Worked sum: with 1200, 0, 350 and 0 the total is 1550. Columns 121 and
                        ' 125 stay blank, 129 gets "1", 133 "5", 137 "5" and 141 "0".
                        intI = intI1 + intI2 + intI3 + intI4
                        .Cells(54 + 62 * (i - 1), 121) = IIf(Len(CStr(intI)) = 6, Left(intI, 1), "")
                        .Cells(54 + 62 * (i - 1), 125) = IIf(Len(CStr(intI)) = 6, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 5, Left(intI, 1), ""))
                        .Cells(54 + 62 * (i - 1), 129) = IIf(Len(CStr(intI)) = 6, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 4, Left(intI, 1), "")))
                        .Cells(54 + 62 * (i - 1), 133) = IIf(Len(CStr(intI)) = 6, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 3, Left(intI, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 137) = IIf(Len(CStr(intI)) = 6, Mid(intI, 5, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 3, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 2, Left(intI, 1), "")))))
                        ' The ones cell has no zero test, so a sum of 0 still shows "0" in column
                        ' 141.
                        .Cells(54 + 62 * (i - 1), 141) = Right(intI, 1)
                    End If
                End If

                If i = 2 Then
                    ' Second block, row 116: sums 公費請求額21 to 24 when the 公費2 recipient number is
                    ' filled in.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        Dim intI1 As Integer
                        Dim intI2 As Integer
                        Dim intI3 As Integer
                        Dim intI4 As Integer
                        If IsDBNull(subDS(0)("公費請求額21").ToString) = True Then
                            intI1 = 0
                        Else
                            intI1 = subDS(0)("公費請求額21").ToString
                        End If
                        If IsDBNull(subDS(0)("公費請求額22").ToString) = True Then
                            intI2 = 0
                        Else
                            ' The gates for fields 22, 23 and 24 read row 118 at columns 69, 93
                            ' and 117. This method writes nothing on row 118, so those cells come
                            ' from the workbook as opened.
                            If .Cells(118, 69) = "" Then
                                intI2 = 0
                            Else
                                intI2 = subDS(0)("公費請求額22").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額23").ToString) = True Then
                            intI3 = 0
                        Else
                            If .Cells(118, 93) = "" Then
                                intI3 = 0
                            Else
                                intI3 = subDS(0)("公費請求額23").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額24").ToString) = True Then
                            intI4 = 0
                        Else
                            If .Cells(118, 117) = "" Then
                                intI4 = 0
                            Else
                                intI4 = subDS(0)("公費請求額24").ToString
                            End If
                        End If
                        Dim intI As Integer
                        ' Summed and split exactly as in the first block, but written to row 116.
                        intI = intI1 + intI2 + intI3 + intI4
                        .Cells(54 + 62 * (i - 1), 121) = IIf(Len(CStr(intI)) = 6, Left(intI, 1), "")
                        .Cells(54 + 62 * (i - 1), 125) = IIf(Len(CStr(intI)) = 6, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 5, Left(intI, 1), ""))
                        .Cells(54 + 62 * (i - 1), 129) = IIf(Len(CStr(intI)) = 6, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 4, Left(intI, 1), "")))
                        .Cells(54 + 62 * (i - 1), 133) = IIf(Len(CStr(intI)) = 6, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 3, Left(intI, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 137) = IIf(Len(CStr(intI)) = 6, Mid(intI, 5, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 3, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 2, Left(intI, 1), "")))))
                        .Cells(54 + 62 * (i - 1), 141) = Right(intI, 1)
                    End If
                End If

                If i = 3 Then
                    ' Third block, row 178: sums 公費請求額31 to 34 when the 公費3 recipient number is
                    ' filled in.
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        Dim intI1 As Integer
                        Dim intI2 As Integer
                        Dim intI3 As Integer
                        Dim intI4 As Integer
                        If IsDBNull(subDS(0)("公費請求額31").ToString) = True Then
                            intI1 = 0
                        Else
                            intI1 = subDS(0)("公費請求額31").ToString
                        End If
                        If IsDBNull(subDS(0)("公費請求額32").ToString) = True Then
                            intI2 = 0
                        Else
                            ' These gates read row 182 at columns 69, 93 and 117, which this
                            ' method never writes, so they follow the workbook's existing content.
                            If .Cells(182, 69) = "" Then
                                intI2 = 0
                            Else
                                intI2 = subDS(0)("公費請求額32").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額33").ToString) = True Then
                            intI3 = 0
                        Else
                            If .Cells(182, 93) = "" Then
                                intI3 = 0
                            Else
                                intI3 = subDS(0)("公費請求額33").ToString
                            End If
                        End If
                        If IsDBNull(subDS(0)("公費請求額34").ToString) = True Then
                            intI4 = 0
                        Else
                            If .Cells(182, 117) = "" Then
                                intI4 = 0
                            Else
                                intI4 = subDS(0)("公費請求額34").ToString
                            End If
                        End If
                        Dim intI As Integer
                        ' Summed and split as in the other two blocks, but written to row 178.
                        intI = intI1 + intI2 + intI3 + intI4
                        .Cells(54 + 62 * (i - 1), 121) = IIf(Len(CStr(intI)) = 6, Left(intI, 1), "")
                        .Cells(54 + 62 * (i - 1), 125) = IIf(Len(CStr(intI)) = 6, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 5, Left(intI, 1), ""))
                        .Cells(54 + 62 * (i - 1), 129) = IIf(Len(CStr(intI)) = 6, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 4, Left(intI, 1), "")))
                        .Cells(54 + 62 * (i - 1), 133) = IIf(Len(CStr(intI)) = 6, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 3, Left(intI, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 137) = IIf(Len(CStr(intI)) = 6, Mid(intI, 5, 1), IIf(Len(CStr(intI)) = 5, Mid(intI, 4, 1), IIf(Len(CStr(intI)) = 4, Mid(intI, 3, 1), IIf(Len(CStr(intI)) = 3, Mid(intI, 2, 1), IIf(Len(CStr(intI)) = 2, Left(intI, 1), "")))))
                        .Cells(54 + 62 * (i - 1), 141) = Right(intI, 1)
                    End If
                End If
            Next i

            '公費分本人負担額の合計
            For i As Integer = 1 To 3 Step 1
                ' 公費分本人負担合計 goes to rows 55, 117 and 179 at columns 121 to 141. That is the right
                ' end of the rows filled by the 公費分本人負担11 to 14 loops.
                If Not IsDBNull(subDS(0)("公費分本人負担合計").ToString) = True Then
                    .Cells(55 + 62 * (i - 1), 121) = IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 6, Left(subDS(0)("公費分本人負担合計").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 125) = IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 6, Mid(subDS(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 5, Left(subDS(0)("公費分本人負担合計").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 129) = IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 6, Mid(subDS(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 5, Mid(subDS(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 4, Left(subDS(0)("公費分本人負担合計").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 133) = IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 6, Mid(subDS(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 5, Mid(subDS(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 4, Mid(subDS(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 3, Left(subDS(0)("公費分本人負担合計").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 137) = IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 6, Mid(subDS(0)("公費分本人負担合計").ToString, 5, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 5, Mid(subDS(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 4, Mid(subDS(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 3, Mid(subDS(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(subDS(0)("公費分本人負担合計").ToString) = 2, Left(subDS(0)("公費分本人負担合計").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 141) = Right(subDS(0)("公費分本人負担合計").ToString, 1)
                End If
            Next

            For i As Integer = 1 To 3 Step 1
                ' Writes the rate into rows 57, 119 and 181.
                If Not IsDBNull(subDS(0)("軽減率").ToString) = True Then
                    ' Column 23 gets "1" only when the stored rate equals 1. Columns 27, 31 and 35
                    ' take characters 2, 3 and 5 of the formatted rate × 100; character 1, the
                    ' hundreds place, is never used. For 0.25, Format gives "025.0", so 23 is
                    ' blank, 27 "2", 31 "5" and 35 "0". For 1, it gives "100.0", so the cells read
                    ' "1", "0", "0", "0".
                    .Cells(57 + 62 * (i - 1), 23) = IIf(subDS(0)("軽減率").ToString = 1, "1", "")
                    ' The rate is multiplied by 100 before its characters are split, so a stored
                    ' fraction is shown as a percentage to one decimal place. When the rate is 0,
                    ' all four cells end up blank: cell 23 fails the "= 1" test, and cells 27, 31
                    ' and 35 are blanked.
                    .Cells(57 + 62 * (i - 1), 27) = IIf(subDS(0)("軽減率").ToString = 0, "", Mid(Format(subDS(0)("軽減率").ToString * 100, "000.0"), 2, 1))
                    .Cells(57 + 62 * (i - 1), 31) = IIf(subDS(0)("軽減率").ToString = 0, "", Mid(Format(subDS(0)("軽減率").ToString * 100, "000.0"), 3, 1))
                    .Cells(57 + 62 * (i - 1), 35) = IIf(subDS(0)("軽減率").ToString = 0, "", Right(Format(subDS(0)("軽減率").ToString * 100, "000.0"), 1))
                End If
            Next

            ' The three loops from here write rows 58, 120 and 182. Each cell also tests 軽減率, so a
            ' zero rate blanks the whole reduction line.
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("受領すべき利用者負担の総額61").ToString) = True Then
                    ' 受領すべき利用者負担の総額61 fills columns 47 to 67, split like the other amounts but
                    ' blank whenever 軽減率 is 0.
                    .Cells(58 + 62 * (i - 1), 47) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 6, Left(subDS(0)("受領すべき利用者負担の総額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 51) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 5, Left(subDS(0)("受領すべき利用者負担の総額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 55) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 4, Left(subDS(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 59) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 3, Left(subDS(0)("受領すべき利用者負担の総額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 63) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 5, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 3, Mid(subDS(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(subDS(0)("受領すべき利用者負担の総額61").ToString) = 2, Left(subDS(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))))
                    .Cells(58 + 62 * (i - 1), 67) = IIf(subDS(0)("軽減率").ToString = 0, "", Right(subDS(0)("受領すべき利用者負担の総額61").ToString, 1))
                End If
            Next

            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("軽減額61").ToString) = True Then
                    ' 軽減額61 follows in columns 71 to 91 under the same zero-rate rule.
                    .Cells(58 + 62 * (i - 1), 71) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減額61").ToString) = 6, Left(subDS(0)("軽減額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 75) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減額61").ToString) = 6, Mid(subDS(0)("軽減額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 5, Left(subDS(0)("軽減額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 79) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減額61").ToString) = 6, Mid(subDS(0)("軽減額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 5, Mid(subDS(0)("軽減額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 4, Left(subDS(0)("軽減額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 83) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減額61").ToString) = 6, Mid(subDS(0)("軽減額61").ToString, 4, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 5, Mid(subDS(0)("軽減額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 4, Mid(subDS(0)("軽減額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 3, Left(subDS(0)("軽減額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 87) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減額61").ToString) = 6, Mid(subDS(0)("軽減額61").ToString, 5, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 5, Mid(subDS(0)("軽減額61").ToString, 4, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 4, Mid(subDS(0)("軽減額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 3, Mid(subDS(0)("軽減額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減額61").ToString) = 2, Left(subDS(0)("軽減額61").ToString, 1), ""))))))
                    .Cells(58 + 62 * (i - 1), 91) = IIf(subDS(0)("軽減率").ToString = 0, "", Right(subDS(0)("軽減額61").ToString, 1))
                End If
            Next

            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(subDS(0)("軽減後利用者負担額61").ToString) = True Then
                    ' 軽減後利用者負担額61 fills columns 95 to 115 under the same zero-rate rule.
                    .Cells(58 + 62 * (i - 1), 95) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 6, Left(subDS(0)("軽減後利用者負担額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 99) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 6, Mid(subDS(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 5, Left(subDS(0)("軽減後利用者負担額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 103) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 6, Mid(subDS(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 5, Mid(subDS(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 4, Left(subDS(0)("軽減後利用者負担額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 107) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 6, Mid(subDS(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 5, Mid(subDS(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 4, Mid(subDS(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 3, Left(subDS(0)("軽減後利用者負担額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 111) = IIf(subDS(0)("軽減率").ToString = 0, "", IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 6, Mid(subDS(0)("軽減後利用者負担額61").ToString, 5, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 5, Mid(subDS(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 4, Mid(subDS(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 3, Mid(subDS(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(subDS(0)("軽減後利用者負担額61").ToString) = 2, Left(subDS(0)("軽減後利用者負担額61").ToString, 1), ""))))))
                    .Cells(58 + 62 * (i - 1), 115) = IIf(subDS(0)("軽減率").ToString = 0, "", Right(subDS(0)("軽減後利用者負担額61").ToString, 1))
                End If
            Next

            For i As Integer = 1 To 3 Step 1
                ' 備考61 is written whole into a single cell, column 119 of rows 58, 120 and 182,
                ' without any character splitting.
                .Cells(58 + 62 * (i - 1), 119) = IIf(IsDBNull(subDS(0)("備考61").ToString) = True, "", subDS(0)("備考61").ToString)
            Next

        End With

        '上書き保存するか　上書きしない

        objEXCEL.DisplayAlerts = False
        ' Version is text such as "16.0" and is compared numerically with 12. For a lower version
        ' this block is skipped and the workbook is not saved here.
        If objEXCEL.Version >= 12 Then
            ' Personal and MyDocuments name the same special folder, so Fname is the path the
            ' workbook was opened from.
            Dim Fname As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' 2. Excel 2007以降の場合
            objEXCEL.ActiveWorkbook.SaveAs(Fname)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, the active workbook is the file in Documents, so saving on close writes
            ' there again.
            objEXCEL.ActiveWorkbook.Close(SaveChanges:=True)
        End If

        '保存の確認メッセージを表示する（true）
        objEXCEL.DisplayAlerts = True
        Finally
            ' Alerts are switched off again because an exception may have skipped the block that
            ' saves and closes the workbook. With alerts off, Quit does not stop on a save prompt.
            objEXCEL.DisplayAlerts = False
            ' Ends the hidden Excel instance started at the top, whether or not the steps above
            ' succeeded.
            objEXCEL.Quit()
            ' Takes the application object after Quit; nothing uses objEXCEL after this call.
            MRComObject(objEXCEL)
        End Try

    End Sub

End Module
