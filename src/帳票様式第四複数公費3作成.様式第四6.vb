' Fills the first worksheet of an existing Excel workbook with the rows of DataGridView2 on the
' 提供サービス_実績フォロー form, then saves the workbook back under the same name and shuts Excel down. The
' workbook path, the month and the 整理番号 all come from that form's controls, and the query on the
' 様式第四 table is keyed by the same month and number. A first pass writes a count and an amount for
' each grid row into sheet rows from 23 down, choosing its branch from the first two characters of
' 利用者登録.txt公費1負担者番号. Two later passes write the same per-row detail from sheet row 87 down. The
' Finally block closes the database connection, hands the sheet and book objects to MRComObject,
' quits Excel and then hands over the application object too.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Module 帳票様式第四複数公費3作成

    Public Sub 様式第四6()

        ' M is the grid row index of the first pass. U, K, J and L each hold the per-row amount
        ' for one of the four 公費1 prefix branches. Because they are Integer, a computed amount is
        ' converted on assignment, and a product beyond the Integer range throws there.
        Dim J, K, L, M, U As Integer

        'Microsoft Excel のオブジェクトを定義する
        Dim objExcel As Excel.Application                   'Excel アプリケーション本体
        ' These references stay live until the Finally block, which hands each one to MRComObject
        ' in order from worksheet to application.
        Dim objBooks As Excel.Workbooks                     'Workbooks コレクション
        Dim objBook As Excel.Workbook                       'Workbook オブジェクト
        Dim objSheets As Excel.Sheets                       'Worksheets コレクション
        Dim objSheet_F1 As Excel.Worksheet                  'Worksheet :集計オブジェクト

        ' CreateObject starts a separate Excel instance by ProgID, so this code never attaches to
        ' a window the user already has open. The result is cast to the interop type so that the
        ' later calls are early-bound.
        objExcel = CType(CreateObject("Excel.Application"), Excel.Application)

        'ブックコレクションを返す
        objBooks = objExcel.Workbooks

        'Bookオブジェクトを返す

        '基準ファイルを開く
        objBook = objBooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)

        'エクセルの各セルを取得
        'Biikオブジェクトからシートコレクションを返す
        objSheets = objBook.Worksheets

        ' Worksheet indexes in Excel start at 1, so this is the first sheet in the workbook. Every
        ' cell write below goes to this one sheet.
        objSheet_F1 = objSheets.Item(1)

        ' Excel is kept hidden for the whole run, so the user never sees the workbook being filled
        ' and saved.
        objExcel.Visible = False

        '非表示
        objExcel.Visible = False

        ' The Jet 4.0 OLE DB provider runs only in a 32-bit process, and the database path is
        ' fixed rather than taken from settings.
        Dim Cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Cn.Open()
        ' The Finally block covers only failures from this point on. Starting Excel, opening the
        ' workbook and opening the connection all happen before the Try.
        Try
        ' OleDb binds "?" placeholders by position, not by name, so the month parameter added
        ' below fills the only placeholder. 整理番号 is spliced in through Val, so non-numeric text
        ' becomes 0 and text such as "12a" becomes 12.
        Dim Da As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四" _
                  & " WHERE 実施年月=?" _
                  & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' The month is passed as the combo box's text. The same text also forms part of the
        ' workbook file name, so the query and the file both refer to one month.
        Da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim Dt As New DataTable
        ' Dt and dt are the same variable, because Visual Basic identifiers are not
        ' case-sensitive.
        Da.Fill(dt)

        With objSheet_F1
            ' Grid row M is written to sheet row 23 + M; for example, grid row 0 goes to sheet row
            ' 23 and grid row 2 to sheet row 25. Nothing caps the row count, so each grid row
            ' produces one sheet row.
            For M = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Only the prefixes "10", "86", "25" and "12" fill the row. Their four branches
                ' are identical apart from the variable that holds the amount, so a change to one
                ' branch has to be repeated in the other three. Left returns the whole text when
                ' it is shorter than two characters, so such text falls to the Else branch.
                If Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = "10" Then

                    ' Grid cell 6 is split into a tens digit in column 89 and a ones digit in
                    ' column 92. For example, 12 writes "1" and "2", while 7 leaves column 89
                    ' empty and writes "7" in column 92.
                    If IsDBNull(dt(0).Item("公費分回数").ToString) = False Then
                        .Cells(23 + M, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1), "")
                        .Cells(23 + M, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1)

                    Else
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    ' A count of 0 clears both digit cells. Without this step, column 92 would
                    ' show "0".
                    If 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value = 0 Then
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    '金額　千
                    U = Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value))
                    ' The amount is Int(Val(cell 3) × Val(cell 6)). For example, 650 × 12 gives
                    ' 7800. The digits are then right-aligned across columns 95, 98, 101, 104 and
                    ' 107.
                    If IsDBNull(U) = False Then
                        ' A five-digit amount fills all five cells. Amounts of other lengths, such
                        ' as 0 or anything above 99999, match none of the three length checks and
                        ' leave those cells as the workbook already had them.
                        If Len(CStr(U)) = 5 Then
                            .Cells(23 + M, 95) = Left(U, 1)
                            .Cells(23 + M, 98) = Mid(U, 2, 1)
                            .Cells(23 + M, 101) = Mid(U, 3, 1)
                            .Cells(23 + M, 104) = Mid(U, 4, 1)
                            .Cells(23 + M, 107) = Right(U, 1)
                        End If

                        ' For example, 7800 leaves column 95 empty and writes 7, 8, 0 and 0 into
                        ' columns 98 to 107.
                        If Len(CStr(U)) = 4 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = Left(U, 1)
                            .Cells(23 + M, 101) = Mid(U, 2, 1)
                            .Cells(23 + M, 104) = Mid(U, 3, 1)
                            .Cells(23 + M, 107) = Right(U, 1)
                        End If
                        ' A three-digit amount such as 650 clears columns 95 and 98 and writes 6,
                        ' 5 and 0 into columns 101, 104 and 107.
                        If Len(CStr(U)) = 3 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = ""
                            .Cells(23 + M, 101) = Left(U, 1)
                            .Cells(23 + M, 104) = Mid(U, 2, 1)
                            .Cells(23 + M, 107) = Right(U, 1)
                        End If
                    Else
                        .Cells(23 + M, 95) = ""
                        .Cells(23 + M, 98) = ""
                        .Cells(23 + M, 101) = ""
                        .Cells(23 + M, 104) = ""
                        .Cells(23 + M, 107) = ""
                    End If

                    ' Column 110 receives grid cell 10 of the same row.
                    .Cells(23 + M, 110) = IIf(IsDBNull(dt(0).Item("摘要").ToString) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(10).Value)


                ElseIf Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = "86" Then

                    ' The count digits go to columns 89 and 92, exactly as in the "10" branch.
                    If IsDBNull(dt(0).Item("公費分回数").ToString) = False Then
                        .Cells(23 + M, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1), "")
                        .Cells(23 + M, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1)

                    Else
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    ' A count of 0 again clears both digit cells.
                    If 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value = 0 Then
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    '金額　千
                    K = Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value))
                    ' The amount is in K and is spread with the same length checks and column
                    ' layout as U.
                    If IsDBNull(K) = False Then
                        If Len(CStr(K)) = 5 Then
                            .Cells(23 + M, 95) = Left(K, 1)
                            .Cells(23 + M, 98) = Mid(K, 2, 1)
                            .Cells(23 + M, 101) = Mid(K, 3, 1)
                            .Cells(23 + M, 104) = Mid(K, 4, 1)
                            .Cells(23 + M, 107) = Right(K, 1)
                        End If

                        If Len(CStr(K)) = 4 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = Left(K, 1)
                            .Cells(23 + M, 101) = Mid(K, 2, 1)
                            .Cells(23 + M, 104) = Mid(K, 3, 1)
                            .Cells(23 + M, 107) = Right(K, 1)
                        End If
                        If Len(CStr(K)) = 3 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = ""
                            .Cells(23 + M, 101) = Left(K, 1)
                            .Cells(23 + M, 104) = Mid(K, 2, 1)
                            .Cells(23 + M, 107) = Right(K, 1)
                        End If
                    Else
                        .Cells(23 + M, 95) = ""
                        .Cells(23 + M, 98) = ""
                        .Cells(23 + M, 101) = ""
                        .Cells(23 + M, 104) = ""
                        .Cells(23 + M, 107) = ""
                    End If

                    ' Column 110 is filled from grid cell 10, as in the other branches.
                    .Cells(23 + M, 110) = IIf(IsDBNull(dt(0).Item("摘要").ToString) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(10).Value)

                ElseIf Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = "25" Then

                    ' The "25" branch repeats the same steps, with J holding the amount.
                    If IsDBNull(dt(0).Item("公費分回数").ToString) = False Then
                        .Cells(23 + M, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1), "")
                        .Cells(23 + M, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1)

                    Else
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    If 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value = 0 Then
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    '金額　千
                    J = Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value))
                    ' J is laid out across columns 95 to 107, right-aligned by its digit count.
                    If IsDBNull(J) = False Then
                        If Len(CStr(J)) = 5 Then
                            .Cells(23 + M, 95) = Left(J, 1)
                            .Cells(23 + M, 98) = Mid(J, 2, 1)
                            .Cells(23 + M, 101) = Mid(J, 3, 1)
                            .Cells(23 + M, 104) = Mid(J, 4, 1)
                            .Cells(23 + M, 107) = Right(J, 1)
                        End If

                        If Len(CStr(J)) = 4 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = Left(J, 1)
                            .Cells(23 + M, 101) = Mid(J, 2, 1)
                            .Cells(23 + M, 104) = Mid(J, 3, 1)
                            .Cells(23 + M, 107) = Right(J, 1)
                        End If
                        If Len(CStr(J)) = 3 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = ""
                            .Cells(23 + M, 101) = Left(J, 1)
                            .Cells(23 + M, 104) = Mid(J, 2, 1)
                            .Cells(23 + M, 107) = Right(J, 1)
                        End If
                    Else
                        .Cells(23 + M, 95) = ""
                        .Cells(23 + M, 98) = ""
                        .Cells(23 + M, 101) = ""
                        .Cells(23 + M, 104) = ""
                        .Cells(23 + M, 107) = ""
                    End If

                    ' Column 110 is filled from grid cell 10 in the same way.
                    .Cells(23 + M, 110) = IIf(IsDBNull(dt(0).Item("摘要").ToString) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(10).Value)
                ElseIf Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = "12" Then
                    ' The "12" branch repeats the same steps, with L holding the amount.
                    If IsDBNull(dt(0).Item("公費分回数").ToString) = False Then
                        .Cells(23 + M, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1), "")
                        .Cells(23 + M, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value, 1)

                    Else
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    If 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value = 0 Then
                        .Cells(23 + M, 89) = ""
                        .Cells(23 + M, 92) = ""
                    End If
                    '金額　千
                    L = Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(6).Value))
                    ' L is right-aligned across columns 95 to 107 using the same three length
                    ' cases.
                    If IsDBNull(L) = False Then
                        If Len(CStr(L)) = 5 Then
                            .Cells(23 + M, 95) = Left(L, 1)
                            .Cells(23 + M, 98) = Mid(L, 2, 1)
                            .Cells(23 + M, 101) = Mid(L, 3, 1)
                            .Cells(23 + M, 104) = Mid(L, 4, 1)
                            .Cells(23 + M, 107) = Right(L, 1)
                        End If

                        If Len(CStr(L)) = 4 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = Left(L, 1)
                            .Cells(23 + M, 101) = Mid(L, 2, 1)
                            .Cells(23 + M, 104) = Mid(L, 3, 1)
                            .Cells(23 + M, 107) = Right(L, 1)
                        End If
                        If Len(CStr(L)) = 3 Then
                            .Cells(23 + M, 95) = ""
                            .Cells(23 + M, 98) = ""
                            .Cells(23 + M, 101) = Left(L, 1)
                            .Cells(23 + M, 104) = Mid(L, 2, 1)
                            .Cells(23 + M, 107) = Right(L, 1)
                        End If
                    Else
                        .Cells(23 + M, 95) = ""
                        .Cells(23 + M, 98) = ""
                        .Cells(23 + M, 101) = ""
                        .Cells(23 + M, 104) = ""
                        .Cells(23 + M, 107) = ""
                    End If

                    .Cells(23 + M, 110) = IIf(IsDBNull(dt(0).Item("摘要").ToString) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(M).Cells(10).Value)
                Else
                    ' With any other prefix, the count, amount and column-110 cells of this row
                    ' are cleared, so nothing the workbook held there remains.
                    .Cells(23 + M, 89) = ""
                    .Cells(23 + M, 92) = ""
                    .Cells(23 + M, 95) = ""
                    .Cells(23 + M, 98) = ""
                    .Cells(23 + M, 101) = ""
                    .Cells(23 + M, 104) = ""
                    .Cells(23 + M, 107) = ""
                    .Cells(23 + M, 110) = ""
                End If


            Next

            ' Grid row X is written to sheet row 87 + X; for example, grid row 0 goes to row 87.
            ' Unlike the first pass, this pass does not depend on the 公費1 prefix.
            For X = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Column 6 receives grid cell 1 as it is.
                .Cells(87 + X, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(1).Value

                ' Grid cell 2 is spread one character per column across columns 35 to 50. For
                ' example, "123456" writes "1" through "6". With a five-character value, Mid(…, 5,
                ' 1) and Right(…, 1) both yield the last character, so columns 47 and 50 match.
                .Cells(87 + X, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 1)
                .Cells(87 + X, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 2, 1)
                .Cells(87 + X, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 3, 1)
                .Cells(87 + X, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 4, 1)
                .Cells(87 + X, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 5, 1)
                .Cells(87 + X, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned across columns 53, 56, 59 and 62. For example, 650
                ' leaves column 53 empty and writes 6, 5 and 0. Lengths other than 2 to 4 leave
                ' these cells untouched.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value) = 4 Then
                    .Cells(87 + X, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    .Cells(87 + X, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 2, 1)
                    .Cells(87 + X, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 3, 1)
                    .Cells(87 + X, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value)) = 3 Then
                    .Cells(87 + X, 53) = ""
                    .Cells(87 + X, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    .Cells(87 + X, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 2, 1)
                    .Cells(87 + X, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value)) = 2 Then
                    .Cells(87 + X, 53) = ""
                    .Cells(87 + X, 56) = ""
                    .Cells(87 + X, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    .Cells(87 + X, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                End If
                ' Columns 65 to 86 are always cleared, so anything the workbook held there is
                ' removed.
                .Cells(87 + X, 65) = ""
                .Cells(87 + X, 68) = ""
                .Cells(87 + X, 71) = ""
                .Cells(87 + X, 74) = ""
                .Cells(87 + X, 77) = ""
                .Cells(87 + X, 80) = ""
                .Cells(87 + X, 83) = ""
                .Cells(87 + X, 86) = ""

                ' The count in grid cell 6 is split into tens and ones digits in columns 89 and
                ' 92. Unlike the first pass, a count of 0 still writes "0" in column 92. A DBNull
                ' count clears both cells.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value)) = 2 Then
                        .Cells(87 + X, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                        .Cells(87 + X, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value)) = 1 Then
                        .Cells(87 + X, 89) = ""
                        .Cells(87 + X, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(87 + X, 89) = ""
                    .Cells(87 + X, 92) = ""
                End If

                ' The amount in grid cell 7 is right-aligned across columns 95 to 107 for lengths
                ' 5 down to 1. Longer values leave those cells as they were, and DBNull clears all
                ' five.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 5 Then
                        .Cells(87 + X, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        .Cells(87 + X, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                        .Cells(87 + X, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 3, 1)
                        .Cells(87 + X, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 4, 1)
                        .Cells(87 + X, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 4 Then
                        .Cells(87 + X, 95) = ""
                        .Cells(87 + X, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        .Cells(87 + X, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                        .Cells(87 + X, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 3, 1)
                        .Cells(87 + X, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 3 Then
                        .Cells(87 + X, 95) = ""
                        .Cells(87 + X, 98) = ""
                        .Cells(87 + X, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        .Cells(87 + X, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                        .Cells(87 + X, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 2 Then
                        .Cells(87 + X, 95) = ""
                        .Cells(87 + X, 98) = ""
                        .Cells(87 + X, 101) = ""
                        .Cells(87 + X, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        .Cells(87 + X, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                    End If
                    ' A single-digit amount of 0 leaves column 107 empty, while 7 writes "7".
                    ' Option Strict Off lets the one-character string be compared with the number
                    ' 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 1 Then
                        .Cells(87 + X, 95) = ""
                        .Cells(87 + X, 98) = ""
                        .Cells(87 + X, 101) = ""
                        .Cells(87 + X, 104) = ""
                        .Cells(87 + X, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(87 + X, 95) = ""
                    .Cells(87 + X, 98) = ""
                    .Cells(87 + X, 101) = ""
                    .Cells(87 + X, 104) = ""
                    .Cells(87 + X, 107) = ""
                End If

                ' Grid cell 10 goes to column 110, and DBNull becomes an empty string.
                .Cells(87 + X, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(10).Value)
            Next

            ' This pass writes the same sheet rows and columns from the same grid cells as the
            ' pass above. Because it runs later, its mapping is the one saved, and a change made
            ' only to the earlier pass would be overwritten.
            For z = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                .Cells(87 + z, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(1).Value

                ' Grid cell 2 is spread one character per column, as above. For example, "123456"
                ' fills columns 35 to 50 with "1" through "6".
                .Cells(87 + z, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 1)
                .Cells(87 + z, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 2, 1)
                .Cells(87 + z, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 3, 1)
                .Cells(87 + z, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 4, 1)
                .Cells(87 + z, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 5, 1)
                .Cells(87 + z, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned across columns 53 to 62 for lengths 4, 3 and 2.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value) = 4 Then
                    .Cells(87 + z, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                    .Cells(87 + z, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 2, 1)
                    .Cells(87 + z, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 3, 1)
                    .Cells(87 + z, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value)) = 3 Then
                    .Cells(87 + z, 53) = ""
                    .Cells(87 + z, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                    .Cells(87 + z, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 2, 1)
                    .Cells(87 + z, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value)) = 2 Then
                    .Cells(87 + z, 53) = ""
                    .Cells(87 + z, 56) = ""
                    .Cells(87 + z, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                    .Cells(87 + z, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(3).Value, 1)
                End If
                ' Columns 65 to 86 are cleared again on every row.
                .Cells(87 + z, 65) = ""
                .Cells(87 + z, 68) = ""
                .Cells(87 + z, 71) = ""
                .Cells(87 + z, 74) = ""
                .Cells(87 + z, 77) = ""
                .Cells(87 + z, 80) = ""
                .Cells(87 + z, 83) = ""
                .Cells(87 + z, 86) = ""

                ' The count digits go to columns 89 and 92. A count of 0 writes "0" in column 92,
                ' and DBNull clears both cells.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value)) = 2 Then
                        .Cells(87 + z, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value, 1)
                        .Cells(87 + z, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value)) = 1 Then
                        .Cells(87 + z, 89) = ""
                        .Cells(87 + z, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(87 + z, 89) = ""
                    .Cells(87 + z, 92) = ""
                End If

                ' The amount digits are right-aligned across columns 95 to 107. For example, 7800
                ' writes 7, 8, 0 and 0 into columns 98 to 107 and leaves column 95 empty.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value)) = 5 Then
                        .Cells(87 + z, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                        .Cells(87 + z, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 2, 1)
                        .Cells(87 + z, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 3, 1)
                        .Cells(87 + z, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 4, 1)
                        .Cells(87 + z, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value)) = 4 Then
                        .Cells(87 + z, 95) = ""
                        .Cells(87 + z, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                        .Cells(87 + z, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 2, 1)
                        .Cells(87 + z, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 3, 1)
                        .Cells(87 + z, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value)) = 3 Then
                        .Cells(87 + z, 95) = ""
                        .Cells(87 + z, 98) = ""
                        .Cells(87 + z, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                        .Cells(87 + z, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 2, 1)
                        .Cells(87 + z, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value)) = 2 Then
                        .Cells(87 + z, 95) = ""
                        .Cells(87 + z, 98) = ""
                        .Cells(87 + z, 101) = ""
                        .Cells(87 + z, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                        .Cells(87 + z, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value)) = 1 Then
                        .Cells(87 + z, 95) = ""
                        .Cells(87 + z, 98) = ""
                        .Cells(87 + z, 101) = ""
                        .Cells(87 + z, 104) = ""
                        ' A single-digit amount of 0 leaves column 107 empty, as in the pass
                        ' above.
                        .Cells(87 + z, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(87 + z, 95) = ""
                    .Cells(87 + z, 98) = ""
                    .Cells(87 + z, 101) = ""
                    .Cells(87 + z, 104) = ""
                    .Cells(87 + z, 107) = ""
                End If
                ' Column 110 receives grid cell 10, or an empty string when that cell is DBNull.
                .Cells(87 + z, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(z).Cells(10).Value)
            Next

            ' Rows 64, 128 and 192 are 64 rows apart. Each receives 3 in column 115 and its
            ' position 1, 2 or 3 in column 130.
            .Cells(64, 115) = 3
            .Cells(64, 130) = 1

            .Cells(128, 115) = 3
            .Cells(128, 130) = 2

            .Cells(192, 115) = 3
            .Cells(192, 130) = 3


        End With

        ' With alerts off, SaveAs to the path the workbook was opened from overwrites the file
        ' without asking the user.
        objExcel.DisplayAlerts = False

        ' Version is a string such as "16.0", which Option Strict Off compares as a number. Only
        ' when it is at least 12 is the workbook saved, the cursor reset and the book closed.
        If objExcel.Version >= 12 Then
            ' The workbook is saved to the same Documents path it was opened from, built from the
            ' same name and month text. The file is therefore updated in place.
            objExcel.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            'カーソール戻す
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any pending changes before closing. Because the workbook was just
            ' saved, there is nothing left for Excel to ask about.
            objExcel.ActiveWorkbook.Close(True)
        End If

        ' Alerts are switched back on only after the save and close, so neither of them can raise
        ' a prompt.
        objExcel.DisplayAlerts = True

        Finally
        ' The connection is closed whether or not the query or the sheet writes failed.
        Cn.Close()

        'Sheets オブジェクトの後始末
        MRComObject(objSheet_F1, False)
        ' The sheet-level references are handed over before the book-level ones, working inward to
        ' outward ahead of Quit.
        MRComObject(objSheets, False)

        'Book オブジェクトの後始末
        MRComObject(objBook, False)
        ' The book references are handed over next, still before Excel is told to quit.
        MRComObject(objBooks, False)

        'Excel アプリケーション終了
        objExcel.DisplayAlerts = False
        ' Alerts are off here so that Quit cannot stop to ask about unsaved changes, for example
        ' when the Version check skipped the save.
        objExcel.Quit()

        'Excel オブジェクトの後始末
        MRComObject(objExcel, False)
        End Try


    End Sub

End Module
