' Fills the first worksheet of an Excel template with one person's month record and saves it as an
' .xlsx file in the user's Documents folder. The output file is named from the form's name and
' month fields, and any earlier file with that name is deleted first. A single row is read from
' the Jet table 様式第三, filtered by the form's month and number. Each value is written twice, into
' two blocks that sit 62 rows and 821.25 points apart. Several values are split into one character
' per cell, and era and sex are marked with drawn ovals. Excel is always quit in the Finally
' block, even if filling or saving fails.
Imports System.IO

Partial Module 帳票サービス提供証明書4複数公費2作成

    Public Sub 様式第三の二1()

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        Dim ExcelApl As Microsoft.Office.Interop.Excel.Application
        Dim ExcelBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim myBook As Microsoft.Office.Interop.Excel.Workbook
        Dim myFilePath As String

        'Excelオブジェクト
        Dim Ex_Sheets As Microsoft.Office.Interop.Excel.Sheets
        Dim Ex_Sheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim myEx_Shapes As Microsoft.Office.Interop.Excel.Shapes
        Dim myEx_Shape As Microsoft.Office.Interop.Excel.Shape

        ' The letter loop counters only keep the sections apart; i is used twice, and every loop
        ' runs 1 to 2, once for each copy of the form.
        Dim i, j, k, l, x, p, w, z As Integer
        Dim xlsFileName As String
        ' This is the same path that is built again for SaveAs, so deleting it here clears that
        ' name before a new workbook is written.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx") Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx")
        End If

        ' The workbook lives in a fresh Excel instance of its own, which is why ActiveWorkbook can
        ' stand in for myBook later on.
        ExcelApl = New Microsoft.Office.Interop.Excel.Application()
        Try
        ExcelBooks = ExcelApl.Workbooks
        myFilePath = "C:\介護給付費請求業務体験版\サービス提供証明書4複数公費.xltx"
        ' The third argument opens the template itself for editing rather than read-only; the
        ' template is never written back, because the result is saved under a new name.
        myBook = ExcelBooks.Open(myFilePath, , False)
        Ex_Sheets = myBook.Worksheets
        Ex_Sheet = Ex_Sheets.Item(1)
        ' Excel stays hidden throughout; any failure is handled by the Finally block, not by
        ' anyone watching the window.
        ExcelApl.Visible = False
        '実施年月
        cn = New OleDb.OleDbConnection(
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OleDb binds ? markers by position, not by name, so the two AddWithValue calls must stay
        ' in this order.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 " &
                                        "WHERE 実施年月=?" & " AND " &
                                        "整理番号 =?",
                                        cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number, and text that isn't numeric becomes 0, which then
        ' simply finds no row.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable
        ' Every later write reads only dt(0). If no row matched, the first access throws, and the
        ' Finally block still quits Excel.
        da.Fill(dt)
        ' The connection can close here because dt keeps the values already read.
        cn.Close()

        ' In every section, the second pass writes the same cells 62 rows lower, matching the
        ' second block of the template.
        For i = 1 To 2

            ' Characters 2, 3, 5 and the last one go to four separate cells. For a six-character
            ' value "abcdef", the cells get b, c, e and f, and the fourth character is skipped.
            Ex_Sheet.Cells(3 + 62 * (i - 1), 113) =
        IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 2, 1))

            Ex_Sheet.Cells(3 + 62 * (i - 1), 117) =
        IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 3, 1))

            Ex_Sheet.Cells(3 + 62 * (i - 1), 129) =
      IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 5, 1))

            Ex_Sheet.Cells(3 + 62 * (i - 1), 133) =
        IIf(IsDBNull(dt(0)("実施年月").ToString), "", Right(dt(0)("実施年月").ToString, 1))

        Next
        '個人番号（公費）
        For j = 1 To 2

            ' Each pass handles one fund: pass 1 writes fund 1 into the first block and pass 2
            ' writes fund 2 into the second block, so each block carries just one of the two
            ' numbers.
            If j = 1 Then
                ' Whether a block is written depends on the text box of the 利用者登録 form, but the
                ' digits come from the database row. If the box is empty, those cells keep what
                ' the template holds.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then

                    ' Eight cells, five columns apart, take one character each: Left for the
                    ' first, Mid for the 2nd to 7th, Right for the last. Mid past the end of a
                    ' short string returns an empty string.
                    Ex_Sheet.Cells(3 + 62 * (j - 1), 24) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Left(dt(0)("公費1負担者番号").ToString, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 29) =
      IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 34) =
                     IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 39) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 44) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 49) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 54) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 59) =
        IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Right(dt(0)("公費1負担者番号").ToString, 1))
                End If
            End If
            If j = 2 Then
                If 利用者登録.txt公費2負担者番号.Text <> "" Then

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 24) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Left(dt(0)("公費2負担者番号").ToString, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 29) =
      IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 34) =
                     IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 39) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 44) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 49) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 54) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))

                    Ex_Sheet.Cells(3 + 62 * (j - 1), 59) =
        IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Right(dt(0)("公費2負担者番号").ToString, 1))
                End If
            End If
        Next

        '受給者番号(公費)
        For l = 1 To 2

            ' Same layout as above, one row lower, with seven cells per number instead of eight.
            If l = 1 Then
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    Ex_Sheet.Cells(4 + 62 * (l - 1), 24) =
        IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Left(dt(0)("公費1受給者番号").ToString, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 29) =
      IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 34) =
                     IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 39) =
        IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 44) =
        IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 49) =
        IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 54) =
        IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Right(dt(0)("公費1受給者番号").ToString, 1))
                End If
            End If
            If l = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 24) =
        IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Left(dt(0)("公費2受給者番号").ToString, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 29) =
      IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 34) =
                     IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 39) =
        IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 44) =
        IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 49) =
        IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))

                    Ex_Sheet.Cells(4 + 62 * (l - 1), 54) =
        IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Right(dt(0)("公費2受給者番号").ToString, 1))
                End If
            End If

        Next

        '個人番号（保険）
        For k = 1 To 2
            ' Six cells, four columns apart, take the characters of 保険者番号, and both blocks get the
            ' same value.
            Ex_Sheet.Cells(5 + 62 * (k - 1), 121) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Left(dt(0)("保険者番号").ToString, 1))

            Ex_Sheet.Cells(5 + 62 * (k - 1), 125) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 2, 1))

            Ex_Sheet.Cells(5 + 62 * (k - 1), 129) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 3, 1))

            Ex_Sheet.Cells(5 + 62 * (k - 1), 133) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 4, 1))

            Ex_Sheet.Cells(5 + 62 * (k - 1), 137) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 5, 1))

            Ex_Sheet.Cells(5 + 62 * (k - 1), 141) =
        IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Right(dt(0)("保険者番号").ToString, 1))

        Next

        '被保険者番号
        For w = 1 To 2

            ' Ten cells, five columns apart, starting at column 21, take 被保険者番号 one character at a
            ' time.
            Ex_Sheet.Cells(7 + 62 * (w - 1), 21) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Left(dt(0)("被保険者番号").ToString, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 26) =
     IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 2, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 31) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 3, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 36) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 4, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 41) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 5, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 46) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 6, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 51) =
         IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 7, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 56) =
         IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 8, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 61) =
         IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 9, 1))

            Ex_Sheet.Cells(7 + 62 * (w - 1), 66) =
        IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Right(dt(0)("被保険者番号").ToString, 1))

        Next
        'フリガナ
        For x = 1 To 2

            ' Whole strings are written here without splitting, into a single cell per block.
            Ex_Sheet.Cells(9 + 62 * (x - 1), 21) =
        IIf(IsDBNull(dt(0)("フリガナ").ToString), "", dt(0)("フリガナ").ToString)

        Next
        '利用者氏名
        For p = 1 To 2

            Ex_Sheet.Cells(10 + 62 * (p - 1), 21) =
        IIf(IsDBNull(dt(0)("氏名").ToString), "", dt(0)("氏名").ToString)

        Next

        ' The shape collection is read once and reused for the era ovals in both blocks.
        myEx_Shapes = Ex_Sheet.Shapes
        '生年月日
        For z = 1 To 2
            ' The first character of 生年月日 picks the era. Only M, T and S draw an oval, so any
            ' other first character leaves the era unmarked.
            If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                '明治
                myEx_Shape = myEx_Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval,
                                                  75.0, 158.25 + 821.25 * (z - 1), 12, 12)
                ' A hidden fill leaves only the outline, so the printed label under the circle
                ' stays readable.
                myEx_Shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myEx_Shape.Line.ForeColor.SchemeColor = 0
                myEx_Shape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                '大正

                myEx_Shape = myEx_Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval,
                                                  108.0, 158.25 + 821.25 * (z - 1), 12, 12)
                myEx_Shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myEx_Shape.Line.ForeColor.SchemeColor = 0
                myEx_Shape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                '昭和
                myEx_Shape = myEx_Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval,
                                                  141.0,
                                                  158.25 + 821.25 * (z - 1), 12,
                                                  12)
                myEx_Shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myEx_Shape.Line.ForeColor.SchemeColor = 0
                myEx_Shape.Line.Weight = 0.75
            End If

        Next

        ' Characters 2, 3, 5, 6, 8 and the last go to six cells, skipping 1, 4 and 7. For
        ' "S45.06.07" the cells get 4, 5, 0, 6, 0 and 7.
        For i = 1 To 2
            Ex_Sheet.Cells(13 + 62 * (i - 1), 21) =
       IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 2, 1))

            Ex_Sheet.Cells(13 + 62 * (i - 1), 24) =
       IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 3, 1))

            Ex_Sheet.Cells(13 + 62 * (i - 1), 30) =
      IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 5, 1))

            Ex_Sheet.Cells(13 + 62 * (i - 1), 33) =
        IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 6, 1))

            Ex_Sheet.Cells(13 + 62 * (i - 1), 39) =
      IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 8, 1))

            Ex_Sheet.Cells(13 + 62 * (i - 1), 42) =
        IIf(IsDBNull(dt(0)("生年月日").ToString), "", Right(dt(0)("生年月日").ToString, 1))

        Next

        '性別
        For q = 1 To 2
            myEx_Shapes = Ex_Sheet.Shapes
            ' The comparison is exact, so only "男" or "女" draws an oval; any other value draws
            ' nothing. The second block's oval top is 167.5 + 821.25 = 988.75.
            If dt(0)("性別").ToString = "男" Then
                myEx_Shape = myEx_Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.0, 167.5 + 821.25 * (q - 1), 12, 12)
                myEx_Shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myEx_Shape.Line.ForeColor.SchemeColor = 0
                myEx_Shape.Line.Weight = 0.75
            End If

            If dt(0)("性別").ToString = "女" Then
                myEx_Shape = myEx_Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 167.5 + 821.25 * (q - 1), 12, 12)
                myEx_Shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myEx_Shape.Line.ForeColor.SchemeColor = 0
                myEx_Shape.Line.Weight = 0.75

            End If

        Next


        ' This only drops this method's reference to the sheet; the workbook is still reached
        ' through ExcelApl below.
        Ex_Sheet = Nothing

        ' Turning alerts off lets SaveAs and Close run without any prompt on the hidden instance.
        ExcelApl.DisplayAlerts = False
        ' Excel 12 and later can write .xlsx. On older versions nothing is saved and the workbook
        ' is discarded when Excel quits.
        If ExcelApl.Version >= 12 Then
            xlsFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            ' SaveAs picks the format from the .xlsx extension. The path repeats the one deleted
            ' at the start, so the form's name and month fields must not change while this runs.
            ExcelApl.ActiveWorkbook.SaveAs(xlsFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves any changes into the file just written, and then closes it.
            ExcelApl.ActiveWorkbook.Close(True)
        End If
        ExcelApl.DisplayAlerts = True
        Finally
            ' Alerts are turned off again here, because an exception may have skipped the earlier
            ' line; otherwise Quit could stop at a save prompt on the unsaved workbook.
            ExcelApl.DisplayAlerts = False
            ExcelApl.Quit()
            ' Quit has to come before MRComObject, because the application object is used by Quit.
            MRComObject(ExcelApl)
        End Try

    End Sub

End Module
