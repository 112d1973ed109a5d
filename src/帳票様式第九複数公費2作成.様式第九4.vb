' Fills a two-copy Excel claim form for one person and month from the rows of the follow-up form's
' second grid, then saves the workbook back over itself. It opens the existing workbook in
' Documents, reads the matching 様式第九 rows from the Access database, and writes each grid row into
' the first sheet twice, 61 rows apart. Numeric fields are split into single characters placed
' three columns apart and right-aligned by length, so unused leading boxes are blank. After the
' loop it writes fixed values into two footer rows, saves and closes the book, and releases the
' COM objects before quitting Excel.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第九複数公費2作成
    Public Sub 様式第九4()

        Dim oleDbc As System.Data.OleDb.OleDbConnection
        Dim oleDbda As System.Data.OleDb.OleDbDataAdapter
        Dim dtb As DataTable

        ' A new Excel instance is started here, so the book opened below is the only one it holds,
        ' and the later ActiveWorkbook calls act on it.
        Dim oApp As Excel.Application = New Excel.Application
        Dim oBooks As Excel.Workbooks = oApp.Workbooks
        ' Personal and MyDocuments name the same special folder, so this path and the save path
        ' built later point to the same file.
        Dim bookpath1 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook must already exist in Documents with a name built from the same name and
        ' month fields used for the save. If it is missing, Open throws and none of the cleanup
        ' below runs.
        Dim oBook As Excel.Workbook = oBooks.Open(bookpath1, , False)
        ' Only the first worksheet is filled; any other sheets in the book are left as they are.
        Dim oSheets As Excel.Sheets = oBook.Worksheets
        Dim oSheet As Excel.Worksheet = oSheets.Item(1)

        oApp.Visible = False
        oApp.Visible = False

        ' The connection string points to a fixed Jet database file, so this runs only where that
        ' file exists and the Jet 4.0 provider is installed.
        oleDbc = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        oleDbc.Open()

        ' Jet OLE DB parameters are matched by position, not by name, so the single ? takes the
        ' month value added below. 整理番号 is put into the SQL text through Val, which turns
        ' non-numeric text into 0.
        oleDbda = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=?" &
                                                          " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oleDbc)
        oleDbda.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtb = New DataTable
        oleDbda.Fill(dtb)
        ' The connection is closed as soon as Fill returns; every write below reads the grid, not
        ' this table.
        oleDbc.Close()

        With oSheet

            Dim R As Integer
            ' Each grid row R goes to sheet row 23+R in the first copy and 84+R in the second.
            ' With no grid rows, only the footer values below are written.
            For R = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                Dim I As Integer
                ' I=1 gives an offset of 0 and I=2 an offset of 61, so R=0 lands on rows 23 and
                ' 84, and R=5 on rows 28 and 89.
                For I = 1 To 2
                    .Cells(23 + R + 61 * (I - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(1).Value '日
                    ' Columns 35 to 50 take characters 1 to 6 of the value, one per box. For
                    ' "123456" they get 1, 2, 3, 4, 5 and 6. Unlike the fields below, this one is
                    ' not right-aligned by length.
                    .Cells(23 + R + 61 * (I - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 1) '# 2 number　単位数を表示
                    .Cells(23 + R + 61 * (I - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 2, 1)
                    .Cells(23 + R + 61 * (I - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 3, 1)
                    .Cells(23 + R + 61 * (I - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 4, 1)
                    .Cells(23 + R + 61 * (I - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 5, 1)
                    .Cells(23 + R + 61 * (I - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(2).Value, 1)

                    ' The rate is right-aligned into the four boxes at columns 53 to 62. "1050"
                    ' gives 1, 0, 5, 0; "950" gives blank, 9, 5, 0; "90" gives blank, blank, 9, 0.
                    ' Any other length writes nothing, so those cells keep what the workbook
                    ' already held.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value) = 4 Then
                        .Cells(23 + R + 61 * (I - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '#　割増率　10の位
                        .Cells(23 + R + 61 * (I - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 2, 1) '１の位
                        .Cells(23 + R + 61 * (I - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 3, 1) '小数点第１位
                        .Cells(23 + R + 61 * (I - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '小数点第2位
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value)) = 3 Then
                        .Cells(23 + R + 61 * (I - 1), 53) = "" '　割増率　10の位
                        .Cells(23 + R + 61 * (I - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '１の位
                        .Cells(23 + R + 61 * (I - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 2, 1) '小数点第１位
                        .Cells(23 + R + 61 * (I - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '小数点第2位
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value)) = 2 Then
                        .Cells(23 + R + 61 * (I - 1), 53) = ""
                        .Cells(23 + R + 61 * (I - 1), 56) = ""
                        .Cells(23 + R + 61 * (I - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '　割増率　１の位
                        .Cells(23 + R + 61 * (I - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(3).Value, 1) '小数点第１位
                    End If

                    ' A two-character value fills columns 65 and 68. A one-character value writes
                    ' only column 68 and leaves column 65 untouched. A null clears both boxes.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value)) = 2 Then
                            .Cells(23 + R + 61 * (I - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value, 1) '#　営業時間１　１０の位
                            .Cells(23 + R + 61 * (I - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value, 1) '１の位
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value)) = 1 Then
                            .Cells(23 + R + 61 * (I - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(4).Value, 1) '１の位
                        End If
                    Else
                        .Cells(23 + R + 61 * (I - 1), 65) = ""
                        .Cells(23 + R + 61 * (I - 1), 68) = ""
                    End If

                    ' The value is right-aligned into six boxes at columns 71 to 86, and each
                    ' length from 6 down to 2 clears the boxes to its left. "093000" blanks the
                    ' leading zero at 71 and then writes 9, 3, 0, 0, 0. Lengths outside 2 to 6
                    ' write nothing.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)) = 6 Then
                            ' The Left result is compared with the number 0. This relies on
                            ' late-bound conversion of the character, and IIf evaluates both
                            ' branches.
                            .Cells(23 + R + 61 * (I - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1)) '#　サービス提供時間１　10の位
                            .Cells(23 + R + 61 * (I - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 2, 1) '１の位
                            .Cells(23 + R + 61 * (I - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 3, 1) '　時～分開始　10の位
                            .Cells(23 + R + 61 * (I - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 4, 1) '１の位
                            .Cells(23 + R + 61 * (I - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 5, 1) '     ～時開始分
                            .Cells(23 + R + 61 * (I - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '～分開始
                        End If
                        ' Five characters, as in "93000", leave column 71 blank and put 9, 3, 0,
                        ' 0, 0 in columns 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)) = 5 Then
                            .Cells(23 + R + 61 * (I - 1), 71) = ""
                            .Cells(23 + R + 61 * (I - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '１の位
                            .Cells(23 + R + 61 * (I - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 2, 1) '　時～分開始　10の位
                            .Cells(23 + R + 61 * (I - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 3, 1) '１の位
                            .Cells(23 + R + 61 * (I - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 4, 1) '     ～時開始分
                            .Cells(23 + R + 61 * (I - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '～分開始
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)) = 4 Then
                            .Cells(23 + R + 61 * (I - 1), 71) = ""
                            .Cells(23 + R + 61 * (I - 1), 74) = ""
                            .Cells(23 + R + 61 * (I - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '１の位
                            .Cells(23 + R + 61 * (I - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 2, 1) '　時～分開始　10の位
                            .Cells(23 + R + 61 * (I - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 3, 1) '     ～時開始分
                            .Cells(23 + R + 61 * (I - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '～分開始
                        End If
                        ' For three characters, a leading zero in column 80 is also written as
                        ' blank, so "030" gives blank, 3, 0 in columns 80, 83 and 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)) = 3 Then
                            .Cells(23 + R + 61 * (I - 1), 71) = ""
                            .Cells(23 + R + 61 * (I - 1), 74) = ""
                            .Cells(23 + R + 61 * (I - 1), 77) = ""
                            .Cells(23 + R + 61 * (I - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1)) '　時～分開始　10の位
                            .Cells(23 + R + 61 * (I - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 2, 1) '     ～時開始分
                            .Cells(23 + R + 61 * (I - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '～分開始
                        End If
                        ' Two characters, as in "30", fill only the last two boxes: 3 in column 83
                        ' and 0 in column 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)) = 2 Then
                            .Cells(23 + R + 61 * (I - 1), 71) = ""
                            .Cells(23 + R + 61 * (I - 1), 74) = ""
                            .Cells(23 + R + 61 * (I - 1), 77) = ""
                            .Cells(23 + R + 61 * (I - 1), 80) = ""
                            .Cells(23 + R + 61 * (I - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '     ～時開始分
                            .Cells(23 + R + 61 * (I - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value, 1) '～分開始
                        End If
                    Else
                        .Cells(23 + R + 61 * (I - 1), 71) = "" '#　サービス提供時間１　10の位
                        .Cells(23 + R + 61 * (I - 1), 74) = "" '１の位
                        .Cells(23 + R + 61 * (I - 1), 77) = "" '　時～分開始　10の位
                        .Cells(23 + R + 61 * (I - 1), 80) = "" '１の位
                        .Cells(23 + R + 61 * (I - 1), 83) = "" '     ～時開始分
                        .Cells(23 + R + 61 * (I - 1), 86) = "" '～分開始
                    End If

                    ' Same two-box rule as the earlier two-column field, now at columns 89 and 92.
                    ' Here a one-character value also clears column 89.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value)) = 2 Then
                            .Cells(23 + R + 61 * (I - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value, 1) '#　サービス提供時間１  分ループ
                            .Cells(23 + R + 61 * (I - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value, 1) '１の位    分ループ
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value)) = 1 Then
                            .Cells(23 + R + 61 * (I - 1), 89) = "" '　　　10の位    分ループ
                            .Cells(23 + R + 61 * (I - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(6).Value, 1) '１の位    分ループ
                        End If
                    Else
                        .Cells(23 + R + 61 * (I - 1), 89) = ""
                        .Cells(23 + R + 61 * (I - 1), 92) = ""
                    End If

                    ' The end time is right-aligned into the five boxes at columns 95 to 107.
                    ' "17300" gives 1, 7, 3, 0, 0 and "9300" gives blank, 9, 3, 0, 0. Shorter
                    ' values blank the leading boxes in the same way.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value)) = 5 Then
                            .Cells(23 + R + 61 * (I - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '#　サービス提供時間終了 時./　時 ループ
                            .Cells(23 + R + 61 * (I - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 2, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 3, 1) '　分./　分  ループ 　11の位
                            .Cells(23 + R + 61 * (I - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 4, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　時  ループ  11の位
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value)) = 4 Then
                            .Cells(23 + R + 61 * (I - 1), 95) = "" '#　サービス提供時間終了 時./　時 ループ
                            .Cells(23 + R + 61 * (I - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 2, 1) '　分./　分  ループ 　11の位
                            .Cells(23 + R + 61 * (I - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 3, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　時  ループ  11の位
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value)) = 3 Then
                            .Cells(23 + R + 61 * (I - 1), 95) = ""
                            .Cells(23 + R + 61 * (I - 1), 98) = ""
                            .Cells(23 + R + 61 * (I - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　分./　分  ループ 　11の位
                            .Cells(23 + R + 61 * (I - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 2, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　時  ループ  11の位
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value)) = 2 Then
                            .Cells(23 + R + 61 * (I - 1), 95) = ""
                            .Cells(23 + R + 61 * (I - 1), 98) = ""
                            .Cells(23 + R + 61 * (I - 1), 101) = ""
                            .Cells(23 + R + 61 * (I - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　一の位
                            .Cells(23 + R + 61 * (I - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) '　時  ループ  11の位
                        End If
                        ' A single character goes to column 107, and a lone "0" is written as
                        ' blank there, so a zero value leaves all five boxes empty.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value)) = 1 Then
                            .Cells(23 + R + 61 * (I - 1), 95) = ""
                            .Cells(23 + R + 61 * (I - 1), 98) = ""
                            .Cells(23 + R + 61 * (I - 1), 101) = ""
                            .Cells(23 + R + 61 * (I - 1), 104) = ""
                            .Cells(23 + R + 61 * (I - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(7).Value, 1)) '　時  ループ  11の位
                        End If
                    Else
                        .Cells(23 + R + 61 * (I - 1), 95) = "" '#　サービス提供時間終了 時./　時 ループ
                        .Cells(23 + R + 61 * (I - 1), 98) = "" '　一の位
                        .Cells(23 + R + 61 * (I - 1), 101) = "" '　分./　分  ループ 　11の位
                        .Cells(23 + R + 61 * (I - 1), 104) = "" '　一の位
                        .Cells(23 + R + 61 * (I - 1), 107) = "" '　時  ループ  11の位
                    End If

                    ' Column 110 takes the whole value from grid cell 10 with no splitting; a
                    ' database null becomes an empty string.
                    .Cells(23 + R + 61 * (I - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(10).Value) ' #　所用時間
                Next
            Next

            '備考欄 公費２

            .Cells(61, 115) = 2 '# 2 number　単位数表
            ' Rows 61 and 122 are the same row of the first and second copy (122 = 61 + 61).
            ' Column 115 gets 2 in both, and column 130 gets 1 in the first copy and 2 in the
            ' second.
            .Cells(61, 130) = 1
            .Cells(122, 115) = 2 '# 2 number　単位数表
            .Cells(122, 130) = 2

        End With

        '上書き保存
        oApp.DisplayAlerts = False
        ' Version is a string such as "16.0", and it is converted for the numeric comparison. The
        ' book is saved and closed only when the value is at least 12; otherwise neither step
        ' runs.
        If oApp.Version >= 12 Then
            ' The output keeps the input's file name in My Documents, so the file opened above is
            ' saved back in place.
            Dim bookpath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\" & "施設サービス介護給付費明細書（様式第九複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            'マイドキュメントに保存

            oApp.ActiveWorkbook.SaveAs(bookpath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'ブックを閉じる
            oApp.ActiveWorkbook.Close(True)

        End If


        ' Alerts are turned back on before quitting, so the Excel instance does not keep them
        ' switched off.
        oApp.DisplayAlerts = True

        ' The COM objects are handed to MRComObject in the reverse of the order they were
        ' obtained: sheet, sheets, book, then the Workbooks collection. The application object
        ' goes last, after Quit.
        MRComObject(oSheet, False)
        MRComObject(oSheets, False)
        MRComObject(oBook, False)
        MRComObject(oBooks, False)
        oApp.Quit()
        MRComObject(oApp, False)
    End Sub


End Module
