' Fills sheet rows from row 90 down in the first sheet of a per-person, per-month workbook in the
' documents folder with the rows of DataGridView2 on 提供サービス_実績フォロー, then saves the workbook back
' under the same name. Each grid row maps to one sheet row. Most numeric fields are split into
' single characters written one per cell, three columns apart, and are right-aligned by their
' length so that leading cells are blanked. The workbook has to exist at that path already, since
' it is opened here and not created. Excel is quit in the Finally block whether or not the fill
' succeeds.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書1複数公費3作成

    Public Sub 様式第二複数公費3()
        'Excelの起動
        Dim ExcelApp As New Excel.Application
        Try
        Dim Obook As Excel.Workbook
        Dim Osheet As Excel.Worksheet
        ' The Open below passes False as its third argument (ReadOnly), so the file is opened for
        ' writing, which the save back to the same path at the end depends on.
        Dim Obooks As Excel.Workbooks = ExcelApp.Workbooks
        'Book1を展開
        Obook = Obooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        '1枚目のシートを選択
        Osheet = Obook.Worksheets(1)


        ExcelApp.Visible = False

        '非表示指定
        ExcelApp.Visible = False

        ' Jet 4.0 OLE DB opens an .mdb file at a fixed path; this provider is only available to
        ' 32-bit processes, so Open fails when the program runs as 64-bit.
        Dim cnn1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn1.Open()


        ' 実施年月 is bound to the positional ? parameter, while 整理番号 goes through Val and is pasted
        ' into the SQL as a number: Val("0012") gives 12, and text with no leading digits gives 0.
        Dim ad2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn1)
        ad2.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim dt2 As New DataTable
        ad2.Fill(dt2)

        With Osheet
            ' One sheet row per grid row, starting at sheet row 90, so grid row 0 goes to row 90
            ' and grid row 3 to row 93.
            For intRow As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                '区分支給限度基準額、限度額管理対象利用者負
                .Cells(90 + intRow, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(1).Value  '単位

                ' Grid column 2 is always cut as six characters (Left, Mid 2 to 5, Right) into
                ' columns 35 to 50, with no length check, so 123456 gives 1 through 6 across and
                ' the field assumes exactly six characters.
                .Cells(90 + intRow, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 1)  '合算額、請求額
                .Cells(90 + intRow, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 2, 1)
                .Cells(90 + intRow, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 3, 1)
                .Cells(90 + intRow, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 4, 1)
                .Cells(90 + intRow, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 5, 1)
                .Cells(90 + intRow, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(2).Value, 1)

                ' Grid column 3 is right-aligned into columns 53, 56, 59 and 62 by its length.
                ' Four characters fill all four cells, and any length other than 4, 3 or 2 writes
                ' nothing, so those cells keep what the opened workbook already held.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value) = 4 Then  '公費該当件数、公費対象件数
                    .Cells(90 + intRow, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                    .Cells(90 + intRow, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 2, 1)
                    .Cells(90 + intRow, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 3, 1)
                    .Cells(90 + intRow, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value)) = 3 Then  '公費該当件数、公費対象件数
                    .Cells(90 + intRow, 53) = ""
                    .Cells(90 + intRow, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                    .Cells(90 + intRow, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 2, 1)
                    .Cells(90 + intRow, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                End If
                ' Two characters fill only the last two cells, so 12 gives blank, blank, 1, 2.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value)) = 2 Then  '公費該当件数、公費対象件数
                    .Cells(90 + intRow, 53) = ""
                    .Cells(90 + intRow, 56) = ""
                    .Cells(90 + intRow, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                    .Cells(90 + intRow, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(3).Value, 1)
                End If

                ' DBNull clears both cells of this two-cell field, and only lengths 2 and 1 write
                ' digits.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value) Then  '一公費負担額、二公費負担額
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value)) = 2 Then
                        .Cells(90 + intRow, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value, 1)
                        .Cells(90 + intRow, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value, 1)
                    End If
                    ' A single character is written only to column 68, and column 65 keeps
                    ' whatever the workbook already held.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value)) = 1 Then
                        .Cells(90 + intRow, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(90 + intRow, 65) = ""
                    .Cells(90 + intRow, 68) = ""
                End If

                ' Six cells, columns 71 to 86, right-aligned by length from 6 down to 2, and the
                ' DBNull branch below blanks all six. A one-character value or one longer than six
                ' writes nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value) Then  '利用者負担額
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value)) = 6 Then
                        ' The text digit is converted for the comparison with the number 0, so
                        ' only a leading zero is suppressed here, and inner zeros are still
                        ' written.
                        .Cells(90 + intRow, 71).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1))
                        .Cells(90 + intRow, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 2, 1)
                        .Cells(90 + intRow, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 3, 1)
                        .Cells(90 + intRow, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 4, 1)
                        .Cells(90 + intRow, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 5, 1)
                        ' A zero in the last place is printed, so 012340 leaves only column
                        ' 71 empty.
                        .Cells(90 + intRow, 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                    End If
                    ' Five characters shift one cell to the right, so 12345 gives blank, 1, 2, 3,
                    ' 4, 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value)) = 5 Then
                        .Cells(90 + intRow, 71) = ""
                        .Cells(90 + intRow, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                        .Cells(90 + intRow, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 2, 1)
                        .Cells(90 + intRow, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 3, 1)
                        .Cells(90 + intRow, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 4, 1)
                        .Cells(90 + intRow, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value)) = 4 Then
                        .Cells(90 + intRow, 71) = ""
                        .Cells(90 + intRow, 74) = ""
                        .Cells(90 + intRow, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                        .Cells(90 + intRow, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 2, 1)
                        .Cells(90 + intRow, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 3, 1)
                        .Cells(90 + intRow, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value)) = 3 Then
                        .Cells(90 + intRow, 71) = ""
                        .Cells(90 + intRow, 74) = ""
                        .Cells(90 + intRow, 77) = ""
                        ' For a three-digit amount, a zero in the first place prints
                        ' blank, so 050 gives "", 5, 0.
                        .Cells(90 + intRow, 80).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1))
                        .Cells(90 + intRow, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 2, 1)
                        .Cells(90 + intRow, 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                    End If
                    ' Two characters land in columns 83 and 86, so 50 gives 5 and 0, and the
                    ' trailing zero is printed because no IIf check is made here.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value)) = 2 Then
                        .Cells(90 + intRow, 71) = ""
                        .Cells(90 + intRow, 74) = ""
                        .Cells(90 + intRow, 77) = ""
                        .Cells(90 + intRow, 80) = ""
                        .Cells(90 + intRow, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                        .Cells(90 + intRow, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(5).Value, 1)
                    End If
                Else
                    .Cells(90 + intRow, 71) = ""
                    .Cells(90 + intRow, 74) = ""
                    .Cells(90 + intRow, 77) = ""
                    .Cells(90 + intRow, 80) = ""
                    .Cells(90 + intRow, 83) = ""
                    .Cells(90 + intRow, 86) = ""
                End If

                ' Two-cell field at columns 89 and 92, right-aligned: 7 gives blank and 7, 15
                ' gives 1 and 5, and DBNull blanks both.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value) Then  '(公)基本部分額
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value)) = 2 Then
                        .Cells(90 + intRow, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value, 1)
                        .Cells(90 + intRow, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value)) = 1 Then
                        .Cells(90 + intRow, 89) = ""
                        .Cells(90 + intRow, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(90 + intRow, 89) = ""
                    .Cells(90 + intRow, 92) = ""
                End If

                ' Five cells, columns 95 to 107, right-aligned by length from 5 down to 1, and a
                ' longer value writes nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value) Then  '給付率
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value)) = 5 Then
                        .Cells(90 + intRow, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                        .Cells(90 + intRow, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 2, 1)
                        .Cells(90 + intRow, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 3, 1)
                        .Cells(90 + intRow, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 4, 1)
                        .Cells(90 + intRow, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value)) = 4 Then
                        .Cells(90 + intRow, 95) = ""
                        .Cells(90 + intRow, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                        .Cells(90 + intRow, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 2, 1)
                        .Cells(90 + intRow, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 3, 1)
                        .Cells(90 + intRow, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value)) = 3 Then
                        .Cells(90 + intRow, 95) = ""
                        .Cells(90 + intRow, 98) = ""
                        .Cells(90 + intRow, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                        .Cells(90 + intRow, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 2, 1)
                        .Cells(90 + intRow, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value)) = 2 Then
                        .Cells(90 + intRow, 95) = ""
                        .Cells(90 + intRow, 98) = ""
                        .Cells(90 + intRow, 101) = ""
                        .Cells(90 + intRow, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                        .Cells(90 + intRow, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1)
                    End If
                    ' A lone 0 prints as a blank cell, so a value of 0 leaves the whole field
                    ' empty, while 9 shows only in column 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value)) = 1 Then
                        .Cells(90 + intRow, 95) = ""
                        .Cells(90 + intRow, 98) = ""
                        .Cells(90 + intRow, 101) = ""
                        .Cells(90 + intRow, 104) = ""
                        .Cells(90 + intRow, 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(90 + intRow, 95) = ""
                    .Cells(90 + intRow, 98) = ""
                    .Cells(90 + intRow, 101) = ""
                    .Cells(90 + intRow, 104) = ""
                    .Cells(90 + intRow, 107) = ""
                End If

                ' Grid column 10 is written whole into the single cell at column 110, with no
                ' digit split and with DBNull turned into an empty cell; grid columns 8 and 9 are
                ' not read.
                .Cells(90 + intRow, 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(intRow).Cells(10).Value)   '(公)回数

            Next
        End With

        ' With alerts off, SaveAs can overwrite the very file that was opened, at the same path,
        ' without an overwrite prompt stopping the hidden Excel.
        ExcelApp.DisplayAlerts = False

        ' SaveAs with an .xlsx name relies on the Open XML format that version 12 introduced.
        ' Below version 12, nothing is saved and the workbook is discarded when Excel quits.
        If ExcelApp.Version >= 12 Then
            ' This is the same path as the file opened at the start, so the filled sheet replaces
            ' that file.
            Dim saveFileName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The workbook opened above is the active one here. After SaveAs it points to the file
            ' in the documents folder, so the Close below writes to that file again.
            ExcelApp.ActiveWorkbook.SaveAs(saveFileName)

            提供サービス_実績フォロー.Cursor = Cursors.Default 'カーソルを戻す

            ExcelApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If

        ' Alerts are restored and the connection is closed only on the success path, and an
        ' exception skips both lines and goes straight to Finally.
        ExcelApp.DisplayAlerts = True
        cnn1.Close()
        Finally
            ' Alerts are switched off again so that Quit cannot stop on a save prompt, for example
            ' when the version check skipped saving or an exception left changes unsaved. Those
            ' changes are then discarded.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            MRComObject(ExcelApp)
        End Try

    End Sub

End Module
