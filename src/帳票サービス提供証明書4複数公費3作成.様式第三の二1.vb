' Fills an Excel form for one person and one month from the single matching row of the Access
' table 様式第三, then saves the result as an .xlsx file in My Documents. The order of work is: delete
' the old output, start a hidden Excel and open the template, query the database, write three
' header blocks stacked 62 rows apart, save, and quit Excel. Values come from the database row.
' The text boxes on the 利用者登録 form only decide which of the three blocks get public-expense
' numbers, and the 提供サービス_実績フォロー form supplies the query keys and the file name. A nested Try
' makes Excel quit even when filling fails, and the outer handler reports the error and disposes
' the connection.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書4複数公費3作成

    ''' <summary>
    ''' Runs entirely through side effects and returns nothing; it expects both forms to be loaded
    ''' with the person's name, the month and the reference number already entered.
    ''' </summary>
    Public Sub 様式第三の二1()

        ' Declared outside the Try so the outer Finally can dispose it no matter where a failure
        ' happens.
        Dim cn As OleDbConnection = Nothing

        Try

            '既存ファイルを削除する
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
                ' Removing the earlier output first means that if the save below is skipped or
                ' fails, no stale workbook from a previous run remains under this name.
                Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            End If

            ' Declared before the inner Try so the inner Finally can quit this instance.
            Dim oExcel As Excel.Application = Nothing

            oExcel = New Excel.Application()
            ' The inner Finally makes Excel quit on every path, so an exception while filling
            ' never leaves a hidden Excel process running.
            Try

            Dim oBooks As Excel.Workbooks
            Dim oBook As Excel.Workbook
            Dim FILE_NAME As String

            oBooks = oExcel.Workbooks

            ' Fixed absolute path: if the template is missing, Open throws, Excel is quit by the
            ' inner Finally, and the outer Catch shows the message.
            FILE_NAME = "C:\介護給付費請求業務体験版\サービス提供証明書4複数公費1.xltx"

            ' The third argument is ReadOnly, so the template opens editable.
            oBook = oBooks.Open(FILE_NAME, , False)

            Dim oSheets As Excel.Sheets
            Dim oSheet As Excel.Worksheet

            oSheets = oBook.Worksheets

            'ブックは開いたらシートは１つめ
            oSheet = oSheets.Item(1)

            ' Excel stays hidden for the whole run; the user only sees the saved file.
            oExcel.Visible = False

            '**************************************************************公費３****************************************************

            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                                  "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this call
            ' fails in a 64-bit process and the error is reported by the outer Catch.
            cn.Open()

            提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

            ' The reference number is placed straight into the SQL through Val, so it is always
            ' numeric text; text that is not a number gives Val 0 and matches reference number 0.
            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 " & _
                                                             "WHERE 実施年月=? " & _
                                                             "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' OLE DB binds parameters by position to the "?" placeholders, so the name given here
            ' plays no part in matching.
            da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt As New DataTable
            ' Only dt(0) is read below; if no row matches, the first dt(0) access throws and the
            ' outer Catch shows the error message.
            da.Fill(dt)

            With oSheet

                '実施年月
                For i As Integer = 1 To 3
                    ' Each loop writes the same field into all three blocks, at rows 3, 65 and 127
                    ' (3 + 62 × 0, 1, 2). Only characters 2, 3, 5 and the last are copied; for a
                    ' six-character value "ABCDEF" the cells get B, C, E and F. A null column
                    ' turns into an empty string through ToString, and Mid or Right of an empty
                    ' string is empty, so the cells are cleared.
                    .Cells(3 + 62 * (i - 1), 113) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 2, 1))
                    .Cells(3 + 62 * (i - 1), 117) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 3, 1))
                    .Cells(3 + 62 * (i - 1), 129) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 5, 1))
                    .Cells(3 + 62 * (i - 1), 133) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("実施年月").ToString, 1))
                Next

                ' Unlike the other fields, each block gets a different payer number: block i uses
                ' the column 公費i負担者番号.
                For i As Integer = 1 To 3

                    If i = 1 Then
                        ' The check reads the registration form's text box, but the value written
                        ' comes from the database row. When the box is empty, this block's payer
                        ' cells are left as the template has them.
                        If 利用者登録.txt公費1負担者番号.Text <> "" Then

                            ' The number is spread one character per cell across columns 24 to 59
                            ' in steps of 5. For "ABCDEFGH" the cells get A to H. A longer value
                            ' loses the characters between the seventh and the last one. With
                            ' "ABCDE", columns 49 and 54 get empty strings and column 59 repeats
                            ' "E".
                            .Cells(3 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費1負担者番号").ToString, 1))
                            .Cells(3 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 2, 1))
                            .Cells(3 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 3, 1))
                            .Cells(3 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 4, 1))
                            .Cells(3 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 5, 1))
                            .Cells(3 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 6, 1))
                            .Cells(3 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 7, 1))
                            .Cells(3 + 62 * (i - 1), 59) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費1負担者番号").ToString, 1))
                        End If
                    End If

                    If i = 2 Then
                        If 利用者登録.txt公費2負担者番号.Text <> "" Then
                            .Cells(3 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費2負担者番号").ToString, 1))
                            .Cells(3 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 2, 1))
                            .Cells(3 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 3, 1))
                            .Cells(3 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 4, 1))
                            .Cells(3 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 5, 1))
                            .Cells(3 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 6, 1))
                            .Cells(3 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 7, 1))
                            .Cells(3 + 62 * (i - 1), 59) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費2負担者番号").ToString, 1))
                        End If
                    End If

                    If i = 3 Then
                        If 利用者登録.txt公費3負担者番号.Text <> "" Then
                            .Cells(3 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費3負担者番号").ToString, 1))
                            .Cells(3 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 2, 1))
                            .Cells(3 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 3, 1))
                            .Cells(3 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 4, 1))
                            .Cells(3 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 5, 1))
                            .Cells(3 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 6, 1))
                            .Cells(3 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 7, 1))
                            .Cells(3 + 62 * (i - 1), 59) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費3負担者番号").ToString, 1))
                        End If
                    End If

                Next

                ' Recipient numbers use row 4 of each block with seven cells (columns 24 to 54).
                ' Each block writes only when the matching 利用者登録 text box is not empty.
                For i As Integer = 1 To 3
                    '受給者番号
                    '	公費１	公費２	公費３

                    If i = 1 Then
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then

                            ' Seven cells: for "ABCDEFG" the cells get A to G, and for a longer
                            ' value the seventh cell gets the last character.
                            .Cells(4 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費1受給者番号").ToString, 1))
                            .Cells(4 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 2, 1))
                            .Cells(4 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 3, 1))
                            .Cells(4 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 4, 1))
                            .Cells(4 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 5, 1))
                            .Cells(4 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 6, 1))
                            .Cells(4 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費1受給者番号").ToString, 1))
                        End If
                    End If

                    If i = 2 Then
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            .Cells(4 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費2受給者番号").ToString, 1))
                            .Cells(4 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 2, 1))
                            .Cells(4 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 3, 1))
                            .Cells(4 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 4, 1))
                            .Cells(4 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 5, 1))
                            .Cells(4 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 6, 1))
                            .Cells(4 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費2受給者番号").ToString, 1))
                        End If
                    End If

                    If i = 3 Then
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            .Cells(4 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("公費3受給者番号").ToString, 1))
                            .Cells(4 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 2, 1))
                            .Cells(4 + 62 * (i - 1), 34) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 3, 1))
                            .Cells(4 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 4, 1))
                            .Cells(4 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 5, 1))
                            .Cells(4 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 6, 1))
                            .Cells(4 + 62 * (i - 1), 54) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("公費3受給者番号").ToString, 1))
                        End If
                    End If

                Next


                For i As Integer = 1 To 3

                    ' The insurer number fills six cells in row 5, columns 121 to 141 in steps of
                    ' 4, and it is the same in all three blocks.
                    .Cells(5 + 62 * (i - 1), 121) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("保険者番号").ToString, 1))
                    .Cells(5 + 62 * (i - 1), 125) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 2, 1))
                    .Cells(5 + 62 * (i - 1), 129) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 3, 1))
                    .Cells(5 + 62 * (i - 1), 133) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 4, 1))
                    .Cells(5 + 62 * (i - 1), 137) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 5, 1))
                    .Cells(5 + 62 * (i - 1), 141) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("保険者番号").ToString, 1))

                Next

                For i As Integer = 1 To 3

                    ' The insured-person number fills ten cells in row 7, columns 21 to 66 in
                    ' steps of 5; the tenth cell always takes the last character.
                    .Cells(7 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(dt(0).Item("被保険者番号").ToString, 1))
                    .Cells(7 + 62 * (i - 1), 26) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 2, 1))
                    .Cells(7 + 62 * (i - 1), 31) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 3, 1))
                    .Cells(7 + 62 * (i - 1), 36) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 4, 1))
                    .Cells(7 + 62 * (i - 1), 41) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 5, 1))
                    .Cells(7 + 62 * (i - 1), 46) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 6, 1))
                    .Cells(7 + 62 * (i - 1), 51) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 7, 1))
                    .Cells(7 + 62 * (i - 1), 56) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 8, 1))
                    .Cells(7 + 62 * (i - 1), 61) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 9, 1))
                    .Cells(7 + 62 * (i - 1), 66) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("被保険者番号").ToString, 1))

                Next

                For i As Integer = 1 To 3
                    ' Reading and name, below, are written whole into column 21 of rows 9 and 10
                    ' of each block, not split into characters.
                    .Cells(9 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0).Item("フリガナ").ToString) = True, "", dt(0).Item("フリガナ").ToString)
                Next

                '名前
                For i As Integer = 1 To 3
                    .Cells(10 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0).Item("氏名").ToString) = True, "", dt(0).Item("氏名").ToString)
                Next

                Dim shap As Excel.Shapes = Nothing

                ' The circles are free-floating shapes placed in points, not cells, so their
                ' position depends on the template's row heights and column widths.
                shap = oSheet.Shapes()
                Dim shapCir As Excel.Shape
                For i As Integer = 1 To 3

                    ' The first character of 生年月日 chooses where a circle goes: "M" at left 75, "T"
                    ' at 108 and "S" at 141. Any other first character, or an empty value, draws
                    ' no circle.
                    If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "M" Then

                        ' The top coordinate moves 821.25 points per block, the shape offset the
                        ' code pairs with the 62-row block stride. Block 2 gets 158.25 + 821.25 =
                        ' 979.5.
                        shapCir = shap.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, (158.25 + 821.25 * (i - 1)), 12, 12)

                        ' With the fill turned off, only a 0.75-point outline is drawn, so the
                        ' printed choice under the circle stays readable.
                        shapCir.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        shapCir.Line.ForeColor.SchemeColor = 0
                        shapCir.Line.Weight = 0.75
                    End If

                    If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "T" Then

                        shapCir = shap.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, (158.25 + 821.25 * (i - 1)), 12, 12)

                        shapCir.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        shapCir.Line.ForeColor.SchemeColor = 0
                        shapCir.Line.Weight = 0.75
                    End If

                    If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "S" Then

                        shapCir = shap.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, (158.25 + 821.25 * (i - 1)), 12, 12)

                        shapCir.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        shapCir.Line.ForeColor.SchemeColor = 0
                        shapCir.Line.Weight = 0.75
                    End If

                Next

                '生年月日
                For i As Integer = 1 To 3
                    ' Characters 2, 3, 5, 6, 8 and the last go into six cells. The first character
                    ' is used only for the circle above, and characters 4 and 7 are not written.
                    .Cells(13 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 2, 1))
                    .Cells(13 + 62 * (i - 1), 24) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 3, 1))
                    .Cells(13 + 62 * (i - 1), 30) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 5, 1))
                    .Cells(13 + 62 * (i - 1), 33) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 6, 1))
                    .Cells(13 + 62 * (i - 1), 39) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 8, 1))
                    .Cells(13 + 62 * (i - 1), 42) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Microsoft.VisualBasic.Right(dt(0).Item("生年月日").ToString, 1))
                Next

                '性別
                For i As Integer = 1 To 3

                    ' Fetching the Shapes collection again here does not change where shapes are
                    ' added; it is the same sheet.
                    shap = oSheet.Shapes()

                    ' Only the exact values "男" and "女" draw a circle, at left 198 or 228.75. Any
                    ' other value leaves both choices unmarked.
                    If dt(0).Item("性別").ToString = "男" Then
                        ' The top is 167.5 + 821.25 × (i − 1), so block 3 gets 167.5 + 1642.5 =
                        ' 1810.
                        shapCir = shap.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, (167.5 + (821.25) * (i - 1)), 12, 12)

                        shapCir.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        shapCir.Line.ForeColor.SchemeColor = 0
                        shapCir.Line.Weight = 0.75
                    End If

                    If dt(0).Item("性別").ToString = "女" Then
                        shapCir = shap.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, (167.5 + (821.25) * (i - 1)), 12, 12)

                        shapCir.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        shapCir.Line.ForeColor.SchemeColor = 0
                        shapCir.Line.Weight = 0.75
                    End If

                Next

            End With

            '上書き確認のメッセージを表示しない
            oExcel.DisplayAlerts = False

            ' Version 12 is the first Excel that writes .xlsx. On an older Excel nothing is saved.
            If oExcel.Version >= 12 Then

                ' The path must stay identical to the one deleted at the start, or a stale file
                ' from an earlier run could remain.
                Dim xlsFile As String
                xlsFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

                ' (MyDocuments)にエクセルファイルを保存する
                oExcel.ActiveWorkbook.SaveAs( _
                    xlsFile, _
                    AccessMode:=Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange _
                )

                提供サービス_実績フォロー.Cursor = Cursors.Default   '要求されたマウスカーソルになります 

                ' After SaveAs the workbook refers to the new .xlsx, so closing with True writes
                ' any remaining changes there and not to the template.
                oExcel.ActiveWorkbook.Close(True)

            End If

            '上書き確認のメッセージを表示する
            oExcel.DisplayAlerts = True
            Finally
                ' Alerts are switched off again because the Finally also runs after an exception
                ' or an old Excel version, when the workbook is still open and unsaved. Without
                ' this, Quit would ask about saving in a window nobody can see.
                oExcel.DisplayAlerts = False
                oExcel.Quit()
                ' Releasing the COM reference lets the Excel process end once Quit has run.
                If System.Runtime.InteropServices.Marshal.IsComObject(oExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            End Try

        Catch ex As Exception

            ' Every failure ends here with one generic message, including a missing template, a
            ' database error, or no matching row. By this point the inner Finally has already quit
            ' Excel.
            MsgBox("エラーが発生")

        Finally

            ' cn is Nothing if the failure came before the connection was created; otherwise
            ' Dispose also closes it.
            If cn IsNot Nothing Then cn.Dispose()

        End Try

    End Sub

End Module
