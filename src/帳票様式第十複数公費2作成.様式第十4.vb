' Fills an existing Excel workbook with the rows shown in 提供サービス_実績フォロー.DataGridView2 and saves it
' back over the same file. The procedure opens the workbook from the Documents folder, using a
' name built from the form's 氏名 and 実施年月 fields, and queries an Access database with the form's
' month and 整理番号. It then writes each grid row into two copies of one block on the first sheet, 58
' rows apart. Numbers are spread one character per cell, three columns apart and right-aligned,
' with the leading cells blanked for shorter values. Fixed values go into rows 58 and 116, the
' sheet is saved, and each COM reference is handed to MRComObject around the call to Quit.
Partial Module 帳票様式第十複数公費2作成

    '**********************************************************************************
    '*　処理内容　：様式第十４の実績データ作成処理
    '**********************************************************************************
    Public Sub 様式第十4()

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataTable = Nothing
        ' Zero-based index of the grid row being written; it is also that row's offset inside each
        ' of the two blocks.
        Dim gyo As Integer
        '**
        Dim MyExcel As Microsoft.Office.Interop.Excel.Application
        ' Each Excel object is kept in its own variable rather than reached through chained calls,
        ' so all five can be passed to MRComObject at the end.
        Dim MyBook As Microsoft.Office.Interop.Excel.Workbook
        Dim MyBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strFileName As String
        Dim MySheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim MySheets As Microsoft.Office.Interop.Excel.Sheets

        '***** 追加 20120122 *****
        Dim i As Integer
        ' Holds the path given to SaveAs.
        Dim str日付 As String
        '************************

        'Excelオブジェクトの作成
        MyExcel = New Microsoft.Office.Interop.Excel.Application

        MyBooks = MyExcel.Workbooks
        ' The workbook must already exist in Documents under a name built from the person's name and
        ' the chosen month exactly as shown on screen. If it does not, Open fails before anything is
        ' written.
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument of Workbooks.Open is ReadOnly; False opens the workbook writable.
        MyBook = MyBooks.Open(strFileName, , False)
        MySheets = MyBook.Worksheets
        ' Worksheets are indexed from 1, so this is the first sheet, and every cell write below
        ' goes to it.
        MySheet = MySheets(1)

        'previewを表示させない。
        MyExcel.Visible = False
        MyExcel.Visible = False

        ' The Jet 4.0 provider is only available to 32-bit processes, and the database path is
        ' fixed rather than taken from settings.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        'SELECT文の設定
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' OleDb binds ? placeholders by position and ignores the parameter names, so these two
        ' calls must stay in the same order as the placeholders in the SQL.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns a Double: "12abc" gives 12, and text with no
        ' leading digits gives 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        'データセットオブジェクトの作成
        ds = New DataTable

        da.Fill(ds)
        ' The connection is closed as soon as Fill returns, so the database is not held open
        ' during the slow Excel writes that follow.
        cn.Close()

        With MySheet

            ' With an empty grid the loop body never runs, and only the fixed values in rows 58
            ' and 116 are written. Row 23+gyo reaches row 58 once gyo is 35.
            For gyo = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' The target row is 23+gyo+(i-1)*58, so i=1 writes the first copy and i=2 the
                ' second. For example, grid row 2 lands on sheet rows 25 and 83.
                For i = 1 To 2

                    ' This column receives the whole value in one cell, unlike the fields after
                    ' it, which are split into one character per cell.
                    .Cells(23 + gyo + ((i - 1) * 58), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(1).Value '整理番号
                    ' The six characters go to columns 35, 38, 41, 44, 47 and 50. For example,
                    ' "123456" puts 1 in column 35 and 6 in column 50.
                    .Cells(23 + gyo + ((i - 1) * 58), 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 1)
                    .Cells(23 + gyo + ((i - 1) * 58), 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 2, 1)
                    .Cells(23 + gyo + ((i - 1) * 58), 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 3, 1)
                    .Cells(23 + gyo + ((i - 1) * 58), 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 4, 1)
                    .Cells(23 + gyo + ((i - 1) * 58), 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 5, 1)
                    .Cells(23 + gyo + ((i - 1) * 58), 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(2).Value, 1)             '被保険者番号

                    ' A four-character value fills columns 53 to 62. Lengths other than 4, 3 or 2
                    ' write nothing, so those cells keep whatever the opened workbook already
                    ' held.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value) = 4 Then
                        '生年月日
                        .Cells(23 + gyo + ((i - 1) * 58), 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 2, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 3, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                    End If

                    ' A three-character value is shifted right by one cell. For example, "812"
                    ' clears column 53 and puts 8, 1 and 2 into columns 56, 59 and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value)) = 3 Then
                        '生年月日
                        .Cells(23 + gyo + ((i - 1) * 58), 53) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 2, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                    End If

                    ' A two-character value clears the two leading cells, so the digits occupy
                    ' only columns 59 and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value)) = 2 Then
                        '生年月日
                        .Cells(23 + gyo + ((i - 1) * 58), 53) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 56) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                        .Cells(23 + gyo + ((i - 1) * 58), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(3).Value, 1)
                    End If

                    ' The DBNull test must come first, because CStr on DBNull.Value raises an
                    ' exception.
                    If Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value)) Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value)) = 2 Then
                            '認定日付
                            .Cells(23 + gyo + ((i - 1) * 58), 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value, 1)
                        End If

                        ' For a one-character value only column 68 is written; column 65 is not
                        ' cleared and keeps the workbook's existing content.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value)) = 1 Then
                            '認定日付
                            .Cells(23 + gyo + ((i - 1) * 58), 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(4).Value, 1)
                        End If

                    Else
                        '認定日付
                        .Cells(23 + gyo + ((i - 1) * 58), 65) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 68) = ""
                    End If

                    If Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) Then

                        ' A six-character value fills columns 71 to 86, and a leading "0" is shown
                        ' as a blank cell. For example, "012345" leaves column 71 empty and puts 1
                        ' through 5 into columns 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) = 6 Then
                            '認定有効開始日から
                            .Cells(23 + gyo + ((i - 1) * 58), 71) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1))
                            .Cells(23 + gyo + ((i - 1) * 58), 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 3, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 4, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 5, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                        End If

                        ' A five-character value blanks column 71 and shifts its digits one cell
                        ' right. For example, "12345" fills columns 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) = 5 Then
                            '認定有効開始日から
                            .Cells(23 + gyo + ((i - 1) * 58), 71) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 3, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 4, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                        End If

                        ' A four-character value blanks the two leading cells and fills columns 77
                        ' to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) = 4 Then
                            '認定有効開始日から
                            .Cells(23 + gyo + ((i - 1) * 58), 71) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 74) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 3, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                        End If

                        ' A three-character value repeats the leading-zero rule in column 80. For
                        ' example, "045" leaves columns 71 to 80 blank and puts 4 and 5 into
                        ' columns 83 and 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) = 3 Then
                            '認定有効開始日から
                            .Cells(23 + gyo + ((i - 1) * 58), 71) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 74) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 77) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 80) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1))
                            .Cells(23 + gyo + ((i - 1) * 58), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                        End If

                        ' A two-character value fills only the last two cells, columns 83 and 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value)) = 2 Then
                            '認定有効開始日から
                            .Cells(23 + gyo + ((i - 1) * 58), 71) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 74) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 77) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 80) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(5).Value, 1)
                        End If

                    Else
                        '認定有効開始日から
                        .Cells(23 + gyo + ((i - 1) * 58), 71) = ""
                        ' A null start value clears all six cells, so nothing left from the opened
                        ' workbook remains in that field.
                        .Cells(23 + gyo + ((i - 1) * 58), 74) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 77) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 80) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 83) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 86) = ""
                    End If

                    If Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value)) Then

                        ' This field has two cells, columns 89 and 92, and follows the same
                        ' right-aligned rule as the other fields.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value)) = 2 Then
                            '認定期限終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value, 1)
                        End If

                        ' Here the leading cell is cleared for a one-character value, unlike the
                        ' one-character branch for column 4.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value)) = 1 Then
                            '認定期限終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 89) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(6).Value, 1)
                        End If
                    Else
                        '認定期限終了日から
                        .Cells(23 + gyo + ((i - 1) * 58), 89) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 92) = ""
                    End If

                    If Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) Then

                        ' A five-character value fills columns 95 to 107, with shorter values
                        ' shifted right in the branches that follow.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) = 5 Then
                            '認定有効終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 3, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 4, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) = 4 Then
                            '認定有効終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 95) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 3, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) = 3 Then
                            '認定有効終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 95) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 98) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 2, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) = 2 Then
                            '認定有効終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 95) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 98) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 101) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                            .Cells(23 + gyo + ((i - 1) * 58), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1)
                        End If

                        ' A single character goes only to column 107, and a "0" is shown blank.
                        ' "7" writes 7, while "0" leaves all five cells empty.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value)) = 1 Then
                            '認定有効終了日から
                            .Cells(23 + gyo + ((i - 1) * 58), 95) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 98) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 101) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 104) = ""
                            .Cells(23 + gyo + ((i - 1) * 58), 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(7).Value, 1))
                        End If

                    Else
                        '認定有効終了日から
                        .Cells(23 + gyo + ((i - 1) * 58), 95) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 98) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 101) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 104) = ""
                        .Cells(23 + gyo + ((i - 1) * 58), 107) = ""
                    End If

                    '支給限度１単位数(日数）
                    .Cells(23 + gyo + ((i - 1) * 58), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(gyo).Cells(10).Value)

                Next

            Next

            'グレーゾーン処理
            .Cells(58, 115) = 2
            ' Rows 58 and 116 are 58 apart, one row for each copy. The loop writes only up to
            ' column 110, so these columns 115 and 130 are separate from the per-row data. The two
            ' copies differ only in column 130.
            .Cells(58, 130) = 1
            .Cells(58 + 58, 115) = 2
            .Cells(58 + 58, 130) = 2

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100

        End With

        'ブックを閉じる
        'http://www.moug.net/tech/exvba/0060011.htm

        'Excelを表示せず終了する場合
        MyExcel.DisplayAlerts = False

        ' Application.Version is text such as "16.0" and is compared numerically with 12. Below
        ' 12, nothing is saved and the workbook is not closed before Quit.
        If MyExcel.Version >= 12 Then '2007以上の時
            ' Environment.SpecialFolder.MyDocuments and Personal name the same folder, so this
            ' path equals strFileName, and SaveAs overwrites the file that was opened.
            ' DisplayAlerts being False suppresses the overwrite prompt.
            str日付 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第十複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The workbook opened above is the active one in this new Excel instance, so
            ' ActiveWorkbook refers to it.
            MyExcel.ActiveWorkbook.SaveAs(str日付)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves again, this time to the Documents path that SaveAs just wrote.
            MyExcel.ActiveWorkbook.Close(True)
        End If

        ' Alerts are switched back on before the references are released and Excel quits.
        MyExcel.DisplayAlerts = True

        'オブジェクトの解放(インスタンスを開放)
        MRComObject(MySheet, False)
        ' References are handed over from the sheet outward to the Workbooks collection, and the
        ' order of these calls matters, as the note beside MyBook shows.
        MRComObject(MySheets, False)
        MRComObject(MyBook, False) 'この行を削除すると MyBooksの開放でエラーになります。
        MRComObject(MyBooks, False)
        ' Quit runs after the workbook objects have been passed on and before the Application
        ' object itself is passed to MRComObject.
        MyExcel.Quit()
        MRComObject(MyExcel, False)

    End Sub


End Module
