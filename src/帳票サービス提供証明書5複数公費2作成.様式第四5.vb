' Fills the first worksheet of an existing Excel workbook for one person and one month with the
' rows of DataGridView2 on the form 提供サービス_実績フォロー, then saves the workbook back under the same
' name. A hidden Excel instance opens the workbook. An OLE DB query reads the 様式第四 rows for the
' chosen month and 整理番号. Each grid row is then written twice, once in each of two blocks that are
' 64 sheet rows apart. Multi-digit values are split into single characters and right-aligned into
' boxes three columns apart, with blank leading boxes. At the end the book is saved and closed,
' the COM references are passed to MRComObject, and Excel is quit.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書5複数公費2作成


    ''' <summary>
    ''' Reads everything from the form 提供サービス_実績フォロー, so 氏名, cbo実施年月, txt整理番号 and DataGridView2 must
    ''' already hold the person, month and rows to print before this is called.
    ''' </summary>
    Public Sub 様式第四5()
        Dim ExcelApp As Excel.Application


        Dim ExcelBooks As Excel.Workbooks


        Dim ExcelBook As Excel.Workbook


        Dim filename As String


        Dim ExcelSheets As Excel.Sheets



        Dim ExcelSht As Excel.Worksheet

        Dim I As Integer


        Dim cnStr As String

        Dim cnAdapte As OleDb.OleDbConnection
        ' A new Excel instance is started for each call and stays hidden, so this method owns it
        ' and must quit it before returning.
        ExcelApp = New Excel.Application
        ExcelBooks = ExcelApp.Workbooks

        ' The template must already exist in Documents under the same name and month as the
        ' output file. Open fails if it is missing.
        filename = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' False opens the file writable. The finished workbook is later written back with SaveAs.
        ExcelBook = ExcelBooks.Open(filename, , False)


        ExcelSheets = ExcelBook.Worksheets

        ' Only the first worksheet is filled, and both printed copies live on that one sheet.
        ExcelSht = ExcelSheets.Item(1)

        ' Excel stays hidden for the whole fill, so no window opens while hundreds of cells are
        ' written one by one.
        ExcelApp.Visible = False
        ExcelApp.Visible = False

        Dim l As Integer
        'Excelファイル書き込み処理
        cnStr = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb" 'SQLデータベース接続文字列
        ' The Jet 4.0 OLE DB provider is 32-bit only, so this connection opens only when the
        ' process runs as 32-bit. The database path is fixed.
        cnAdapte = New OleDb.OleDbConnection(cnStr)

        '接続を開く
        cnAdapte.Open()

        Dim daA As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        '抽出SQL文作成
        daA = New OleDb.OleDbDataAdapter _
        ("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & "", cnAdapte)
        ' OLE DB binds ? placeholders by position, so this value fills the month placeholder
        ' whatever its name. 整理番号 is placed in the SQL text through Val, which turns non-numeric
        ' text into 0 and reads only the leading digits of something like "12a".
        daA.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable()
        daA.Fill(dt) '実行

        For I = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' l = 1 and l = 2 pick the copy, and 64 * (l - 1) is the offset between the two
            ' blocks, so every value is written identically to both.
            For l = 1 To 2
                ExcelSht.Cells(23 + I + 64 * (l - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(1).Value
                ' Column 2 is spread over six boxes, one character every third column from 35 to
                ' 50. Left and Right supply the first and last character, so the layout fits a
                ' six-character value.
                ExcelSht.Cells(23 + I + 64 * (l - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 1)
                ExcelSht.Cells(23 + I + 64 * (l - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 2, 1)
                ExcelSht.Cells(23 + I + 64 * (l - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 3, 1)
                ExcelSht.Cells(23 + I + 64 * (l - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 4, 1)
                ExcelSht.Cells(23 + I + 64 * (l - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 5, 1)
                ExcelSht.Cells(23 + I + 64 * (l - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(2).Value, 1)

                ' Column 3 is right-aligned into four boxes at columns 53 to 62, with unused
                ' leading boxes blanked. "123" becomes blank, 1, 2, 3. Lengths other than 2, 3 or
                ' 4 write nothing, so those boxes keep the template's contents.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value) = 4 Then
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 2, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 3, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value)) = 3 Then
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 53) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 2, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value)) = 2 Then
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 53) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 56) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(3).Value, 1)
                End If

                ' A null value clears both boxes. A one-character value sets only column 68 and
                ' leaves column 65 as it was.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value)) = 2 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value)) = 1 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(4).Value, 1)
                    End If
                Else
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 65) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 68) = ""
                End If

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value) Then

                    ' Column 5 fills six boxes at columns 71 to 86, right-aligned. For example,
                    ' "1200" gives blank, blank, 1, 2, 0, 0. Lengths 1 and above 6 write nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value)) = 6 Then
                        ' A leading "0" is shown as an empty box. The comparison with
                        ' 0 converts the character to a number, so it must be a digit.
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1))
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 3, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 4, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 5, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                    End If

                    ' Every length branch blanks the boxes to its left explicitly, so a value from
                    ' the template or from an earlier fill cannot show through.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value)) = 5 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 3, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 4, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value)) = 4 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 3, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value)) = 3 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = ""
                        ' In the three-digit case, a zero in the first place is also left
                        ' blank. For example, "050" shows blank, 5, 0.
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1))
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value)) = 2 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(5).Value, 1)
                    End If
                Else
                    ' When the value is null, all six boxes are cleared, so an empty row prints
                    ' with no digits in this field.
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 71) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 74) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 77) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 80) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 83) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 86) = ""
                End If
                ' Column 6 takes two boxes, 89 and 92. A single character goes to the right box,
                ' and the left box is blanked.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value)) = 2 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value)) = 1 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 89) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(6).Value, 1)
                    End If
                Else
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 89) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 92) = ""
                End If
                ' Column 7 is right-aligned into five boxes at columns 95 to 107, the same way as
                ' the fields above. "340" gives blank, blank, 3, 4, 0.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value)) = 5 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 3, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 4, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value)) = 4 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 3, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value)) = 3 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 2, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value)) = 2 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value)) = 1 Then
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = ""
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = ""
                        ' A single "0" is shown as an empty box, so a zero amount leaves all five
                        ' boxes blank. As in the earlier IIf lines, the comparison with 0 needs a
                        ' digit here.
                        ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(7).Value, 1))
                    End If
                Else
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 95) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 98) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 101) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 104) = ""
                    ExcelSht.Cells(23 + I + 64 * (l - 1), 107) = ""
                End If

                ' Grid column 10 is copied whole into column 110, with null turned into an empty
                ' string so that no DBNull is handed to Excel.
                ExcelSht.Cells(23 + I + 64 * (l - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(I).Cells(10).Value)


            Next


        Next

        ' With alerts off, SaveAs can overwrite the file it was opened from without Excel asking
        ' first.
        ExcelApp.DisplayAlerts = False
        ' Excel 12 and later handle the .xlsx format. On an older version the sheet is filled but
        ' neither saved nor closed before Quit.
        If ExcelApp.Version >= 12 Then
            ' 1 is the XlSaveAsAccessMode value for leaving access unchanged, passed as SaveAs's
            ' seventh argument, AccessMode.
            Const xlNoChange As Integer = 1

            Dim filename1 As String
            ' The output name matches the name it was opened under, in the user's Documents folder.
            filename1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is used here for the book opened above. The target name is the same
            ' file, so the workbook is saved in place.
            ExcelApp.ActiveWorkbook.SaveAs(filename1, , , , , , xlNoChange)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Closing with SaveChanges True stores anything changed after the SaveAs. Alerts are
            ' still off, so no prompt appears.
            ExcelApp.ActiveWorkbook.Close(SaveChanges:=True)



        End If
        ' Alerts are turned back on after the save and close have finished, so they are never
        ' active while the file is overwritten.
        ExcelApp.DisplayAlerts = True

        ' COM references are handed to MRComObject innermost first: the sheet, then the sheet
        ' collection, the book and the book collection, in the reverse order they were obtained.
        MRComObject(ExcelSht, False)
        MRComObject(ExcelSheets, False)
        MRComObject(ExcelBook, False)
        MRComObject(ExcelBooks, False)

        ' Excel is quit before its application reference is passed to MRComObject, so the instance
        ' is told to close while the reference is still held.
        ExcelApp.Quit()

        MRComObject(ExcelApp, False)

    End Sub



End Module
