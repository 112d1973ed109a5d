' Fills the totals and reduction section of an Excel statement workbook that already sits in the
' user's Documents folder, using the 様式第二 row for the month and 整理番号 shown on the 提供サービス_実績フォロー
' form. 様式第二4 reads that row from a local Access database into memory, then writes most amounts
' digit by digit into groups of six boxes, once for each of two copies of the form that sit 62
' rows apart. A few boxes are computed rather than copied, and the per-subsidy totals read back
' boxes written earlier in the same method, so the loops must keep their order. The workbook is
' saved over its own path, and Excel is told to quit in the Finally block whether or not the
' filling succeeds.
Imports System.io
Partial Module 帳票様式第二の二複数公費2作成

    ''' <summary>
    ''' Takes no arguments. It reads 氏名, cbo実施年月 and txt整理番号 from the 提供サービス_実績フォロー form and the two
    ''' recipient numbers from 利用者登録, so both forms must hold their values before the call. The
    ''' workbook named from 氏名 and cbo実施年月 is both the template it reads and the file it saves. A
    ''' later call therefore starts from the boxes an earlier call left behind, which matters for
    ''' the cells that are read back further down.
    ''' </summary>
    Sub 様式第二4()

        '請求額集計 2013/04/10
        Dim コネクション As OleDb.OleDbConnection
        ' The adapter fills a disconnected DataTable, which is why the connection can be closed
        ' straight after Fill while the rest of the method still reads every field from memory.
        Dim データアダプタ As OleDb.OleDbDataAdapter
        ' Only the first row, データセット(0), is read anywhere below, so when several rows match the
        ' month and 整理番号 the others are ignored.
        Dim データセット As DataTable
        Dim app As Microsoft.Office.Interop.Excel.Application
        Dim books As Microsoft.Office.Interop.Excel.Workbooks
        ' Saving further down goes through app.ActiveWorkbook rather than this variable. It is the
        ' same workbook, because a freshly created Excel instance has no other workbook open and
        ' this method opens only one.
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim sheets As Microsoft.Office.Interop.Excel.Sheets
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet

        'Excel操作
        Dim 対象ファイル As String
        ' The Excel instance is created before Try, so if creating it fails there is nothing for
        ' the Finally block to quit, and that block is never entered.
        app = New Microsoft.Office.Interop.Excel.Application 'Excel取得
        ' Everything from opening the workbook to saving it runs under this Try, so the Finally
        ' block shuts Excel down even when a step throws. That happens, for instance, when the
        ' named file is missing from Documents or when a column named below is absent from the
        ' 様式第二 table.
        Try
        books = app.Workbooks
        対象ファイル = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook is opened for editing from Documents, named after the user and the month on
        ' the follow-up form, so a file with that name must already exist there.
        book = books.Open(対象ファイル, , False) 'ファイル開く
        sheets = book.Worksheets 'ワークシートコレクションの取得
        ' Worksheets are indexed from 1, so this is the first sheet.
        sheet = sheets.Item(1) '取得するシートの選択

        ' Excel stays hidden while the boxes are filled.
        app.Visible = False
        app.Visible = False

        'At 2013/04/09
        'サービスコード単位でループして、金額を求め、様式第二に表記する
        '※公費クラスの使用に注意
        コネクション = New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        コネクション.Open()
        データアダプタ = New Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), コネクション)
        データアダプタ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        データセット = New DataTable
        データアダプタ.Fill(データセット)
        コネクション.Close()
        '予定　2013/04/10


        Dim SA保険請求額 As Integer 'サービス種類合計のうち保険請求額
        ' Like SA保険請求額, this is an Integer, so the Double that Int produces is converted when it
        ' is assigned. A product beyond the Integer range throws OverflowException, which skips
        ' the save and goes straight to the Finally block.
        Dim SA公費請求額 As Integer
        ' These four and the total are reused for subsidy 2 on the second pass. Every branch
        ' assigns them, so nothing carries over from subsidy 1.
        Dim SHKS公費請求額11 As Integer
        ' The four subsidy amounts are assigned from field text, which Visual Basic converts to
        ' Integer implicitly. Text with a fraction is rounded to a whole number, and text that is
        ' not a number throws.
        Dim SHKS公費請求額12 As Integer
        Dim SHKS公費請求額13 As Integer
        Dim SHKS公費請求額14 As Integer
        Dim SHKS公費請求額計 As Integer

        '保険請求額と利用者負担額の計
        '________________________________________________________________
        With sheet
            '保険請求額（計）
            'Physical Process
            For i As Integer = 1 To 2
                ' Unlike the later loops, the two passes here write different values. Pass 1
                ' copies 公費請求額13 into row 54, columns 73 to 93. Pass 2 writes a computed amount
                ' into row 116, columns 25 to 45.
                If i = 1 Then
                    ' The digits come from the field's text exactly as ToString renders it. A
                    ' decimal value such as 1200.5 is six characters long, so it would fill the
                    ' boxes as 1,2,0,0,.,5 with the point in a box of its own.
                    If IsDBNull(データセット(0)("公費請求額13").ToString) = False Then
                        ' This is the digit-box rule used throughout: six boxes four columns
                        ' apart. A value of n characters fills the rightmost n boxes and leaves
                        ' the rest blank, so 12345 reads blank,1,2,3,4,5. A value longer than six
                        ' characters fills only the last box.
                        .Cells(54 + 62 * (i - 1), 73) = IIf(Len(データセット(0)("公費請求額13").ToString) = 6, Left(データセット(0)("公費請求額13").ToString, 1), "")
                        .Cells(54 + 62 * (i - 1), 77) = IIf(Len(データセット(0)("公費請求額13").ToString) = 6, Mid(データセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 5, Left(データセット(0)("公費請求額13").ToString, 1), ""))
                        .Cells(54 + 62 * (i - 1), 81) = IIf(Len(データセット(0)("公費請求額13").ToString) = 6, Mid(データセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 5, Mid(データセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 4, Left(データセット(0)("公費請求額13").ToString, 1), "")))
                        ' Worked case for a three-character value, 840. Columns 73 to 81 stay
                        ' blank, 85 gets 8 through the Len = 3 branch, 89 gets 4 and 93 gets 0.
                        ' The zero test on the last box looks at the whole number, not its final
                        ' digit, so that trailing 0 still prints.
                        .Cells(54 + 62 * (i - 1), 85) = IIf(Len(データセット(0)("公費請求額13").ToString) = 6, Mid(データセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 5, Mid(データセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 4, Mid(データセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 3, Left(データセット(0)("公費請求額13").ToString, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 89) = IIf(Len(データセット(0)("公費請求額13").ToString) = 6, Mid(データセット(0)("公費請求額13").ToString, 5, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 5, Mid(データセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 4, Mid(データセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 3, Mid(データセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額13").ToString) = 2, Left(データセット(0)("公費請求額13").ToString, 1), "")))))
                        ' The last box is blanked when the value is 0, so a zero amount leaves all
                        ' six boxes empty.
                        .Cells(54 + 62 * (i - 1), 93) = IIf(データセット(0)("公費請求額13").ToString = 0, "", Right(データセット(0)("公費請求額13").ToString, 1))
                    End If
                End If
                ' Row 116 is recomputed on every call from units, price and rates. Changing the
                ' stored 公費請求額13 therefore has no effect on the second copy's boxes in columns 25
                ' to 45.
                If i = 2 Then
                    ' Units times unit price times the rate difference in percent, floored by Int,
                    ' minus the user's charge. With 1000 units, price 10.0, rates 100 and 90, and
                    ' charge 0: Int(1000*10*10/100) = 1000, which shows as blank,blank,1,0,0,0.
                    ' A blank field counts as 0. A negative result puts the minus sign in a box of
                    ' its own, e.g. -50 gives "-",5,0 in the last three boxes.
                    SA保険請求額 = Int(Val(データセット(0)("公費分単位数13").ToString) * Val(データセット(0)("単位数単価3").ToString) * (Val(データセット(0)("公費2給付率").ToString) - Val(データセット(0)("保険給付率").ToString)) / 100) - Val(データセット(0)("利用者負担額3").ToString)
                    ' Left, Mid and Right take the Integer directly and convert it to the same
                    ' decimal text that CStr measures, so the length test and the extracted
                    ' characters always agree.
                    .Cells(54 + 62 * (i - 1), 25) = IIf(Len(CStr(SA保険請求額)) = 6, Left(SA保険請求額, 1), "")
                    .Cells(54 + 62 * (i - 1), 29) = IIf(Len(CStr(SA保険請求額)) = 6, Mid(SA保険請求額, 2, 1), IIf(Len(CStr(SA保険請求額)) = 5, Left(SA保険請求額, 1), ""))
                    .Cells(54 + 62 * (i - 1), 33) = IIf(Len(CStr(SA保険請求額)) = 6, Mid(SA保険請求額, 3, 1), IIf(Len(CStr(SA保険請求額)) = 5, Mid(SA保険請求額, 2, 1), IIf(Len(CStr(SA保険請求額)) = 4, Left(SA保険請求額, 1), "")))
                    .Cells(54 + 62 * (i - 1), 37) = IIf(Len(CStr(SA保険請求額)) = 6, Mid(SA保険請求額, 4, 1), IIf(Len(CStr(SA保険請求額)) = 5, Mid(SA保険請求額, 3, 1), IIf(Len(CStr(SA保険請求額)) = 4, Mid(SA保険請求額, 2, 1), IIf(Len(CStr(SA保険請求額)) = 3, Left(SA保険請求額, 1), ""))))
                    .Cells(54 + 62 * (i - 1), 41) = IIf(Len(CStr(SA保険請求額)) = 6, Mid(SA保険請求額, 5, 1), IIf(Len(CStr(SA保険請求額)) = 5, Mid(SA保険請求額, 4, 1), IIf(Len(CStr(SA保険請求額)) = 4, Mid(SA保険請求額, 3, 1), IIf(Len(CStr(SA保険請求額)) = 3, Mid(SA保険請求額, 2, 1), IIf(Len(CStr(SA保険請求額)) = 2, Left(SA保険請求額, 1), "")))))
                    ' The zero test here is numeric, on the Integer itself, so a computed result
                    ' of exactly 0 blanks all six boxes, matching the rule used for stored values.
                    .Cells(54 + 62 * (i - 1), 45) = IIf(SA保険請求額 = 0, "", Right(SA保険請求額, 1))
                End If
            Next i
            'Physical Process
            For i As Integer = 1 To 2
                ' This has the same two-pass shape as the loop above. The first pass moves to
                ' columns 97 to 117 on row 54 for 公費請求額14, while the second pass still writes
                ' columns 25 to 45 of row 116.
                If i = 1 Then
                    If IsDBNull(データセット(0)("公費請求額14").ToString) = False Then
                        .Cells(54 + 62 * (i - 1), 97) = IIf(Len(データセット(0)("公費請求額14").ToString) = 6, Left(データセット(0)("公費請求額14").ToString, 1), "")
                        .Cells(54 + 62 * (i - 1), 101) = IIf(Len(データセット(0)("公費請求額14").ToString) = 6, Mid(データセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 5, Left(データセット(0)("公費請求額14").ToString, 1), ""))
                        .Cells(54 + 62 * (i - 1), 105) = IIf(Len(データセット(0)("公費請求額14").ToString) = 6, Mid(データセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 5, Mid(データセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 4, Left(データセット(0)("公費請求額14").ToString, 1), "")))
                        .Cells(54 + 62 * (i - 1), 109) = IIf(Len(データセット(0)("公費請求額14").ToString) = 6, Mid(データセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 5, Mid(データセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 4, Mid(データセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 3, Left(データセット(0)("公費請求額14").ToString, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 113) = IIf(Len(データセット(0)("公費請求額14").ToString) = 6, Mid(データセット(0)("公費請求額14").ToString, 5, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 5, Mid(データセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 4, Mid(データセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 3, Mid(データセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(データセット(0)("公費請求額14").ToString) = 2, Left(データセット(0)("公費請求額14").ToString, 1), "")))))
                        .Cells(54 + 62 * (i - 1), 117) = IIf(データセット(0)("公費請求額14").ToString = 0, "", Right(データセット(0)("公費請求額14").ToString, 1))
                    End If
                End If
                If i = 2 Then
                    ' This writes the same row-116 boxes as the pass above, so whichever loop runs
                    ' later is what shows there.
                    SA公費請求額 = Int(Val(データセット(0)("公費分単位数14").ToString) * Val(データセット(0)("単位数単価4").ToString) * (Val(データセット(0)("公費2給付率").ToString) - Val(データセット(0)("保険給付率").ToString)) / 100) - Val(データセット(0)("利用者負担額4").ToString)
                    .Cells(54 + 62 * (i - 1), 25) = IIf(Len(CStr(SA公費請求額)) = 6, Left(SA公費請求額, 1), "")
                    .Cells(54 + 62 * (i - 1), 29) = IIf(Len(CStr(SA公費請求額)) = 6, Mid(SA公費請求額, 2, 1), IIf(Len(CStr(SA公費請求額)) = 5, Left(SA公費請求額, 1), ""))
                    .Cells(54 + 62 * (i - 1), 33) = IIf(Len(CStr(SA公費請求額)) = 6, Mid(SA公費請求額, 3, 1), IIf(Len(CStr(SA公費請求額)) = 5, Mid(SA公費請求額, 2, 1), IIf(Len(CStr(SA公費請求額)) = 4, Left(SA公費請求額, 1), "")))
                    .Cells(54 + 62 * (i - 1), 37) = IIf(Len(CStr(SA公費請求額)) = 6, Mid(SA公費請求額, 4, 1), IIf(Len(CStr(SA公費請求額)) = 5, Mid(SA公費請求額, 3, 1), IIf(Len(CStr(SA公費請求額)) = 4, Mid(SA公費請求額, 2, 1), IIf(Len(CStr(SA公費請求額)) = 3, Left(SA公費請求額, 1), ""))))
                    .Cells(54 + 62 * (i - 1), 41) = IIf(Len(CStr(SA公費請求額)) = 6, Mid(SA公費請求額, 5, 1), IIf(Len(CStr(SA公費請求額)) = 5, Mid(SA公費請求額, 4, 1), IIf(Len(CStr(SA公費請求額)) = 4, Mid(SA公費請求額, 3, 1), IIf(Len(CStr(SA公費請求額)) = 3, Mid(SA公費請求額, 2, 1), IIf(Len(CStr(SA公費請求額)) = 2, Left(SA公費請求額, 1), "")))))
                    .Cells(54 + 62 * (i - 1), 45) = IIf(SA公費請求額 = 0, "", Right(SA公費請求額, 1))
                End If
            Next i
            '公費分の本人負担額（入力）_________
            For i As Integer = 1 To 2
                ' This loop and the ones that follow write the same value into both copies of the
                ' form, 62 rows apart; here those are rows 55 and 117.
                If IsDBNull(データセット(0)("公費分本人負担11").ToString) = False Then
                    ' Columns 25 to 45 of row 55 hold 公費分本人負担11. The next three loops continue
                    ' along the same row in steps of 24 columns, starting at 49, 73 and 97, with
                    ' six boxes four columns apart in each group.
                    .Cells(55 + 62 * (i - 1), 25) = IIf(Len(データセット(0)("公費分本人負担11").ToString) = 6, Left(データセット(0)("公費分本人負担11").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 29) = IIf(Len(データセット(0)("公費分本人負担11").ToString) = 6, Mid(データセット(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 5, Left(データセット(0)("公費分本人負担11").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 33) = IIf(Len(データセット(0)("公費分本人負担11").ToString) = 6, Mid(データセット(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 5, Mid(データセット(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 4, Left(データセット(0)("公費分本人負担11").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 37) = IIf(Len(データセット(0)("公費分本人負担11").ToString) = 6, Mid(データセット(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 5, Mid(データセット(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 4, Mid(データセット(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 3, Left(データセット(0)("公費分本人負担11").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 41) = IIf(Len(データセット(0)("公費分本人負担11").ToString) = 6, Mid(データセット(0)("公費分本人負担11").ToString, 5, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 5, Mid(データセット(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 4, Mid(データセット(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 3, Mid(データセット(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担11").ToString) = 2, Left(データセット(0)("公費分本人負担11").ToString, 1), "")))))
                    ' The last box is always filled here, so a zero amount prints a single 0,
                    ' whereas 公費分本人負担12 to 14 blank it instead.
                    .Cells(55 + 62 * (i - 1), 45) = Right(データセット(0)("公費分本人負担11").ToString, 1)
                End If
            Next i
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("公費分本人負担12").ToString) = False Then
                    .Cells(55 + 62 * (i - 1), 49) = IIf(Len(データセット(0)("公費分本人負担12").ToString) = 6, Left(データセット(0)("公費分本人負担12").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 53) = IIf(Len(データセット(0)("公費分本人負担12").ToString) = 6, Mid(データセット(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 5, Left(データセット(0)("公費分本人負担12").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 57) = IIf(Len(データセット(0)("公費分本人負担12").ToString) = 6, Mid(データセット(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 5, Mid(データセット(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 4, Left(データセット(0)("公費分本人負担12").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 61) = IIf(Len(データセット(0)("公費分本人負担12").ToString) = 6, Mid(データセット(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 5, Mid(データセット(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 4, Mid(データセット(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 3, Left(データセット(0)("公費分本人負担12").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 65) = IIf(Len(データセット(0)("公費分本人負担12").ToString) = 6, Mid(データセット(0)("公費分本人負担12").ToString, 5, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 5, Mid(データセット(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 4, Mid(データセット(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 3, Mid(データセット(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担12").ToString) = 2, Left(データセット(0)("公費分本人負担12").ToString, 1), "")))))
                    ' The field's text is compared with the number 0, so the text is converted to
                    ' a number first. Text such as 00 or 0.0 therefore counts as zero and blanks
                    ' the box as well.
                    .Cells(55 + 62 * (i - 1), 69) = IIf(データセット(0)("公費分本人負担12").ToString = 0, "", Right(データセット(0)("公費分本人負担12").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("公費分本人負担13").ToString) = False Then
                    .Cells(55 + 62 * (i - 1), 73) = IIf(Len(データセット(0)("公費分本人負担13").ToString) = 6, Left(データセット(0)("公費分本人負担13").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 77) = IIf(Len(データセット(0)("公費分本人負担13").ToString) = 6, Mid(データセット(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 5, Left(データセット(0)("公費分本人負担13").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 81) = IIf(Len(データセット(0)("公費分本人負担13").ToString) = 6, Mid(データセット(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 5, Mid(データセット(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 4, Left(データセット(0)("公費分本人負担13").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 85) = IIf(Len(データセット(0)("公費分本人負担13").ToString) = 6, Mid(データセット(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 5, Mid(データセット(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 4, Mid(データセット(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 3, Left(データセット(0)("公費分本人負担13").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 89) = IIf(Len(データセット(0)("公費分本人負担13").ToString) = 6, Mid(データセット(0)("公費分本人負担13").ToString, 5, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 5, Mid(データセット(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 4, Mid(データセット(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 3, Mid(データセット(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担13").ToString) = 2, Left(データセット(0)("公費分本人負担13").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 93) = IIf(データセット(0)("公費分本人負担13").ToString = 0, "", Right(データセット(0)("公費分本人負担13").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("公費分本人負担14").ToString) = False Then
                    .Cells(55 + 62 * (i - 1), 97) = IIf(Len(データセット(0)("公費分本人負担14").ToString) = 6, Left(データセット(0)("公費分本人負担14").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 101) = IIf(Len(データセット(0)("公費分本人負担14").ToString) = 6, Mid(データセット(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 5, Left(データセット(0)("公費分本人負担14").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 105) = IIf(Len(データセット(0)("公費分本人負担14").ToString) = 6, Mid(データセット(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 5, Mid(データセット(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 4, Left(データセット(0)("公費分本人負担14").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 109) = IIf(Len(データセット(0)("公費分本人負担14").ToString) = 6, Mid(データセット(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 5, Mid(データセット(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 4, Mid(データセット(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 3, Left(データセット(0)("公費分本人負担14").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 113) = IIf(Len(データセット(0)("公費分本人負担14").ToString) = 6, Mid(データセット(0)("公費分本人負担14").ToString, 5, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 5, Mid(データセット(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 4, Mid(データセット(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 3, Mid(データセット(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担14").ToString) = 2, Left(データセット(0)("公費分本人負担14").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 117) = IIf(データセット(0)("公費分本人負担14").ToString = 0, "", Right(データセット(0)("公費分本人負担14").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                ' 保険請求額合計 goes into rows 52 and 114, columns 121 to 141, and always fills its last
                ' box.
                If IsDBNull(データセット(0)("保険請求額合計").ToString) = False Then
                    ' Columns 121 to 141 form the totals group, shared by four rows in each copy.
                    ' 保険請求額合計 is at row 52, 利用者負担額合計 at 53, the subsidy total at 54 and 公費分本人負担合計
                    ' at 55, and each of these is repeated 62 rows lower in the second copy.
                    .Cells(52 + 62 * (i - 1), 121) = IIf(Len(データセット(0)("保険請求額合計").ToString) = 6, Left(データセット(0)("保険請求額合計").ToString, 1), "")
                    .Cells(52 + 62 * (i - 1), 125) = IIf(Len(データセット(0)("保険請求額合計").ToString) = 6, Mid(データセット(0)("保険請求額合計").ToString, 2, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 5, Left(データセット(0)("保険請求額合計").ToString, 1), ""))
                    .Cells(52 + 62 * (i - 1), 129) = IIf(Len(データセット(0)("保険請求額合計").ToString) = 6, Mid(データセット(0)("保険請求額合計").ToString, 3, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 5, Mid(データセット(0)("保険請求額合計").ToString, 2, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 4, Left(データセット(0)("保険請求額合計").ToString, 1), "")))
                    .Cells(52 + 62 * (i - 1), 133) = IIf(Len(データセット(0)("保険請求額合計").ToString) = 6, Mid(データセット(0)("保険請求額合計").ToString, 4, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 5, Mid(データセット(0)("保険請求額合計").ToString, 3, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 4, Mid(データセット(0)("保険請求額合計").ToString, 2, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 3, Left(データセット(0)("保険請求額合計").ToString, 1), ""))))
                    .Cells(52 + 62 * (i - 1), 137) = IIf(Len(データセット(0)("保険請求額合計").ToString) = 6, Mid(データセット(0)("保険請求額合計").ToString, 5, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 5, Mid(データセット(0)("保険請求額合計").ToString, 4, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 4, Mid(データセット(0)("保険請求額合計").ToString, 3, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 3, Mid(データセット(0)("保険請求額合計").ToString, 2, 1), IIf(Len(データセット(0)("保険請求額合計").ToString) = 2, Left(データセット(0)("保険請求額合計").ToString, 1), "")))))
                    .Cells(52 + 62 * (i - 1), 141) = Right(データセット(0)("保険請求額合計").ToString, 1)
                End If
            Next i
            For i As Integer = 1 To 2
                ' 利用者負担額合計 sits one row below, in rows 53 and 115, with the same always-filled
                ' last box.
                If IsDBNull(データセット(0)("利用者負担額合計").ToString) = False Then
                    .Cells(53 + 62 * (i - 1), 121) = IIf(Len(データセット(0)("利用者負担額合計").ToString) = 6, Left(データセット(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(53 + 62 * (i - 1), 125) = IIf(Len(データセット(0)("利用者負担額合計").ToString) = 6, Mid(データセット(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 5, Left(データセット(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(53 + 62 * (i - 1), 129) = IIf(Len(データセット(0)("利用者負担額合計").ToString) = 6, Mid(データセット(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 5, Mid(データセット(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 4, Left(データセット(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(53 + 62 * (i - 1), 133) = IIf(Len(データセット(0)("利用者負担額合計").ToString) = 6, Mid(データセット(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 5, Mid(データセット(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 4, Mid(データセット(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 3, Left(データセット(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(53 + 62 * (i - 1), 137) = IIf(Len(データセット(0)("利用者負担額合計").ToString) = 6, Mid(データセット(0)("利用者負担額合計").ToString, 5, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 5, Mid(データセット(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 4, Mid(データセット(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 3, Mid(データセット(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(データセット(0)("利用者負担額合計").ToString) = 2, Left(データセット(0)("利用者負担額合計").ToString, 1), "")))))
                    .Cells(53 + 62 * (i - 1), 141) = Right(データセット(0)("利用者負担額合計").ToString, 1)
                End If
            Next i


            ' Pass 1 totals subsidy 1 from 公費請求額11 to 14 into row 54, and pass 2 totals subsidy 2
            ' from 公費請求額21 to 24 into row 116.
            For i As Integer = 1 To 2
                If i = 1 Then
                    ' The subsidy-1 total is written only when a recipient number is entered on
                    ' the user registration form; otherwise these boxes keep what the template
                    ' holds.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        If IsDBNull(データセット(0)("公費請求額11").ToString) = True Then
                            SHKS公費請求額11 = 0
                        Else
                            ' A value that cannot be converted to Integer throws here, which ends
                            ' the method through the Finally block before SaveAs, so nothing this
                            ' call filled in is saved.
                            SHKS公費請求額11 = データセット(0)("公費請求額11").ToString
                        End If
                        If IsDBNull(データセット(0)("公費請求額12").ToString) = True Then
                            SHKS公費請求額12 = 0
                        Else
                            ' Nothing in this method writes row 54, column 69, so this check sees
                            ' whatever the template holds there.
                            If .Cells(54, 69) = 0 Then
                                ' An empty template cell compares equal to 0 here. So when the
                                ' template leaves row 54, column 69 blank, 公費請求額12 is left out of
                                ' the subsidy-1 total.
                                SHKS公費請求額12 = 0
                            Else
                                SHKS公費請求額12 = データセット(0)("公費請求額12").ToString
                            End If
                        End If
                        If IsDBNull(データセット(0)("公費請求額13").ToString) = True Then
                            SHKS公費請求額13 = 0
                        Else
                            ' This reads back the last digit box of 公費請求額13, written at row 54,
                            ' column 93 by the first loop, so that loop must run before this
                            ' block. The box is blank when that amount is 0, and then 公費請求額13 is
                            ' left out of the total.
                            If .Cells(54, 93) = "" Then
                                SHKS公費請求額13 = 0
                            Else
                                SHKS公費請求額13 = データセット(0)("公費請求額13").ToString
                            End If
                        End If
                        If IsDBNull(データセット(0)("公費請求額14").ToString) = True Then
                            SHKS公費請求額14 = 0
                        Else
                            ' Same read-back for 公費請求額14 at row 54, column 117. Moving the loops
                            ' above to below this block would change the total.
                            If .Cells(54, 117) = "" Then
                                SHKS公費請求額14 = 0
                            Else
                                SHKS公費請求額14 = データセット(0)("公費請求額14").ToString
                            End If
                        End If
                        ' This is the sum of up to four amounts. For example, 3000 + 0 + 1200 + 0
                        ' = 4200 fills columns 129 to 141 with 4,2,0,0 and leaves 121 and 125
                        ' blank.
                        SHKS公費請求額計 = SHKS公費請求額11 + SHKS公費請求額12 + SHKS公費請求額13 + SHKS公費請求額14
                        ' Subsidy 1's total lands in row 54 and subsidy 2's in row 116. Columns
                        ' 121 to 141 hold the six digits.
                        .Cells(54 + 62 * (i - 1), 121) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Left(SHKS公費請求額計, 1), "")
                        .Cells(54 + 62 * (i - 1), 125) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Left(SHKS公費請求額計, 1), ""))
                        .Cells(54 + 62 * (i - 1), 129) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Left(SHKS公費請求額計, 1), "")))
                        .Cells(54 + 62 * (i - 1), 133) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 4, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 3, Left(SHKS公費請求額計, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 137) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 5, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 4, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 3, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 2, Left(SHKS公費請求額計, 1), "")))))
                        ' The last box is always filled here, so a zero total prints a single 0.
                        .Cells(54 + 62 * (i - 1), 141) = Right(SHKS公費請求額計, 1)
                    End If
                End If
                ' Pass 2 takes its amounts from the 21 to 24 fields, and for 22 to 24 it gates
                ' each on a row-116 cell instead of row 54.
                If i = 2 Then
                    ' Subsidy 2's total likewise depends on its own recipient number being
                    ' entered.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If IsDBNull(データセット(0)("公費請求額21").ToString) = True Then
                            ' Subsidy 2's amounts go into the same variables used for subsidy 1.
                            SHKS公費請求額11 = 0
                        Else
                            SHKS公費請求額11 = データセット(0)("公費請求額21").ToString
                        End If
                        If IsDBNull(データセット(0)("公費請求額22").ToString) = True Then
                            SHKS公費請求額12 = 0
                        Else
                            ' Subsidy 2's checks read its own copy's row, 116.
                            If .Cells(116, 69) = "" Then
                                SHKS公費請求額12 = 0
                            Else
                                SHKS公費請求額12 = データセット(0)("公費請求額22").ToString
                            End If
                        End If
                        If IsDBNull(データセット(0)("公費請求額23").ToString) = True Then
                            SHKS公費請求額13 = 0
                        Else
                            ' Nothing in this method writes row 116 at columns 69, 93 or 117. Pass
                            ' 1, by contrast, reads back row-54 boxes at columns 93 and 117 that
                            ' the first loops filled. This pass's three checks therefore see only
                            ' what the workbook already held.
                            If .Cells(116, 93) = "" Then
                                SHKS公費請求額13 = 0
                            Else
                                SHKS公費請求額13 = データセット(0)("公費請求額23").ToString
                            End If
                        End If
                        If IsDBNull(データセット(0)("公費請求額24").ToString) = True Then
                            SHKS公費請求額14 = 0
                        Else
                            If .Cells(116, 117) = "" Then
                                SHKS公費請求額14 = 0
                            Else
                                SHKS公費請求額14 = データセット(0)("公費請求額24").ToString
                            End If
                        End If
                        SHKS公費請求額計 = SHKS公費請求額11 + SHKS公費請求額12 + SHKS公費請求額13 + SHKS公費請求額14
                        .Cells(54 + 62 * (i - 1), 121) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Left(SHKS公費請求額計, 1), "")
                        .Cells(54 + 62 * (i - 1), 125) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Left(SHKS公費請求額計, 1), ""))
                        .Cells(54 + 62 * (i - 1), 129) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Left(SHKS公費請求額計, 1), "")))
                        .Cells(54 + 62 * (i - 1), 133) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 4, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 3, Left(SHKS公費請求額計, 1), ""))))
                        .Cells(54 + 62 * (i - 1), 137) = IIf(Len(CStr(SHKS公費請求額計)) = 6, Mid(SHKS公費請求額計, 5, 1), IIf(Len(CStr(SHKS公費請求額計)) = 5, Mid(SHKS公費請求額計, 4, 1), IIf(Len(CStr(SHKS公費請求額計)) = 4, Mid(SHKS公費請求額計, 3, 1), IIf(Len(CStr(SHKS公費請求額計)) = 3, Mid(SHKS公費請求額計, 2, 1), IIf(Len(CStr(SHKS公費請求額計)) = 2, Left(SHKS公費請求額計, 1), "")))))
                        .Cells(54 + 62 * (i - 1), 141) = Right(SHKS公費請求額計, 1)
                    End If
                End If
            Next i
            For i As Integer = 1 To 2
                ' 公費分本人負担合計 goes into rows 55 and 117, columns 121 to 141, and also always fills
                ' its last box.
                If IsDBNull(データセット(0)("公費分本人負担合計").ToString) = False Then
                    .Cells(55 + 62 * (i - 1), 121) = IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 6, Left(データセット(0)("公費分本人負担合計").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 125) = IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 6, Mid(データセット(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 5, Left(データセット(0)("公費分本人負担合計").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 129) = IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 6, Mid(データセット(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 5, Mid(データセット(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 4, Left(データセット(0)("公費分本人負担合計").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 133) = IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 6, Mid(データセット(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 5, Mid(データセット(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 4, Mid(データセット(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 3, Left(データセット(0)("公費分本人負担合計").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 137) = IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 6, Mid(データセット(0)("公費分本人負担合計").ToString, 5, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 5, Mid(データセット(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 4, Mid(データセット(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 3, Mid(データセット(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(データセット(0)("公費分本人負担合計").ToString) = 2, Left(データセット(0)("公費分本人負担合計").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 141) = Right(データセット(0)("公費分本人負担合計").ToString, 1)
                End If
            Next i
            ' The 軽減率 boxes are in row 57. The three amount groups and the remarks below them are
            ' in row 58, and both rows are repeated 62 rows lower, at 119 and 120.
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("軽減率").ToString) = False Then
                    ' The rate is stored as a fraction and scaled by 100 before its digits, to one
                    ' decimal place, are taken. Column 23 gets 1 only when the rate equals 1. A
                    ' rate of 0 leaves the three later boxes blank.
                    .Cells(57 + 62 * (i - 1), 23) = IIf(データセット(0)("軽減率").ToString = 1, "1", "")
                    ' Format pads the scaled rate to three whole digits and one decimal. A rate of
                    ' 0.25 becomes 025.0, so columns 23 to 35 read blank,2,5,0. A rate of 0.125
                    ' becomes 012.5 and reads blank,1,2,5. A rate of 1 gives 100.0 and reads
                    ' 1,0,0,0.
                    .Cells(57 + 62 * (i - 1), 27) = IIf(データセット(0)("軽減率").ToString = 0, "", Mid(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 2, 1))
                    .Cells(57 + 62 * (i - 1), 31) = IIf(データセット(0)("軽減率").ToString = 0, "", Mid(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 3, 1))
                    ' Right takes the single digit after the point, so tenths of a percent land in
                    ' column 35. Finer fractions are rounded by Format first: 0.1234 scales to
                    ' 12.34 and formats as 012.3.
                    .Cells(57 + 62 * (i - 1), 35) = IIf(データセット(0)("軽減率").ToString = 0, "", Right(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 1))
                End If
            Next i
            ' 受領すべき利用者負担の総額61 fills columns 47 to 67 of rows 58 and 120. 軽減額61 and 軽減後利用者負担額61
            ' follow in columns 71 to 91 and 95 to 115.
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("受領すべき利用者負担の総額61").ToString) = False Then
                    ' All six boxes stay blank when 軽減率 is 0, even if an amount is stored. The
                    ' same holds for 軽減額61 and 軽減後利用者負担額61 below.
                    .Cells(58 + 62 * (i - 1), 47) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 6, Left(データセット(0)("受領すべき利用者負担の総額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 51) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 5, Left(データセット(0)("受領すべき利用者負担の総額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 55) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 4, Left(データセット(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 59) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 3, Left(データセット(0)("受領すべき利用者負担の総額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 63) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 5, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 3, Mid(データセット(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額61").ToString) = 2, Left(データセット(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))))
                    ' This last box depends only on 軽減率 being non-zero, not on the amount, so a
                    ' stored total of 0 with a non-zero rate prints a single 0 here.
                    .Cells(58 + 62 * (i - 1), 67) = IIf(データセット(0)("軽減率").ToString = 0, "", Right(データセット(0)("受領すべき利用者負担の総額61").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("軽減額61").ToString) = False Then
                    .Cells(58 + 62 * (i - 1), 71) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減額61").ToString) = 6, Left(データセット(0)("軽減額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 75) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減額61").ToString) = 6, Mid(データセット(0)("軽減額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 5, Left(データセット(0)("軽減額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 79) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減額61").ToString) = 6, Mid(データセット(0)("軽減額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 5, Mid(データセット(0)("軽減額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 4, Left(データセット(0)("軽減額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 83) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減額61").ToString) = 6, Mid(データセット(0)("軽減額61").ToString, 4, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 5, Mid(データセット(0)("軽減額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 4, Mid(データセット(0)("軽減額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 3, Left(データセット(0)("軽減額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 87) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減額61").ToString) = 6, Mid(データセット(0)("軽減額61").ToString, 5, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 5, Mid(データセット(0)("軽減額61").ToString, 4, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 4, Mid(データセット(0)("軽減額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 3, Mid(データセット(0)("軽減額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減額61").ToString) = 2, Left(データセット(0)("軽減額61").ToString, 1), ""))))))
                    .Cells(58 + 62 * (i - 1), 91) = IIf(データセット(0)("軽減率").ToString = 0, "", Right(データセット(0)("軽減額61").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                If IsDBNull(データセット(0)("軽減後利用者負担額61").ToString) = False Then
                    .Cells(58 + 62 * (i - 1), 95) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 6, Left(データセット(0)("軽減後利用者負担額61").ToString, 1), ""))
                    .Cells(58 + 62 * (i - 1), 99) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 5, Left(データセット(0)("軽減後利用者負担額61").ToString, 1), "")))
                    .Cells(58 + 62 * (i - 1), 103) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 4, Left(データセット(0)("軽減後利用者負担額61").ToString, 1), ""))))
                    .Cells(58 + 62 * (i - 1), 107) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 4, Mid(データセット(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 3, Left(データセット(0)("軽減後利用者負担額61").ToString, 1), "")))))
                    .Cells(58 + 62 * (i - 1), 111) = IIf(データセット(0)("軽減率").ToString = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額61").ToString, 5, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 4, Mid(データセット(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 3, Mid(データセット(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額61").ToString) = 2, Left(データセット(0)("軽減後利用者負担額61").ToString, 1), ""))))))
                    .Cells(58 + 62 * (i - 1), 115) = IIf(データセット(0)("軽減率").ToString = 0, "", Right(データセット(0)("軽減後利用者負担額61").ToString, 1))
                End If
            Next i
            For i As Integer = 1 To 2
                ' The remarks text is copied as it stands into column 119 of rows 58 and 120.
                .Cells(58 + 62 * (i - 1), 119) = IIf(IsDBNull(データセット(0)("備考61").ToString) = True, "", データセット(0)("備考61").ToString)
            Next

        End With

        '____________________________________________________________________
        app.DisplayAlerts = False '警告メッセージを表示しない

        ' Version returns text such as "12.0", which is compared here as a number. Saving and
        ' closing run only for Excel 12 or later, the first release with the .xlsx format.
        If app.Version >= 12 Then 'Excelのバージョンが2007以降の場合
            対象ファイル = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With alerts off, SaveAs replaces the file of the same name in Documents without
            ' asking.
            app.ActiveWorkbook.SaveAs(対象ファイル)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default 'カーソルは矢印
            ' After SaveAs the active workbook is the copy in Documents, so this save writes
            ' there.
            app.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' This turns prompts back on for the rest of the Excel session.
        app.DisplayAlerts = True
        Finally
            ' Alerts are turned off again before Quit so that Excel does not stop on a save
            ' prompt. Any workbook still open is closed without its changes, for example one left
            ' unsaved because an earlier step threw or because Version is below 12.
            app.DisplayAlerts = False
            app.Quit()
            MRComObject(app)
        End Try


    End Sub

End Module
