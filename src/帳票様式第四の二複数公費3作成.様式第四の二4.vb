' Writes the detail lines shown in DataGridView2 of 提供サービス_実績フォロー into a workbook in Documents and
' saves the result over that same file, driving a hidden Excel instance through COM interop.
' Control runs straight through: start Excel, open the book named from the form's name and month
' fields, open the Access database and query it for the month and 整理番号, fill the three page
' blocks, stamp the page footers, then save and close. Page 1 takes the insurance rate and amount
' columns from the grid, while pages 2 and 3 clear those columns and repeat everything else.
' Late-bound Cells assignment, Left/Mid/Right on Object cell values and the string-to-number
' comparisons inside IIf all rely on Option Strict Off. The Finally block releases each COM
' reference and quits Excel whether or not the fill succeeded.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Module 帳票様式第四の二複数公費3作成

    ''' <summary>
    ''' Fills the three-page form on the first worksheet of the client's workbook, which must
    ''' already exist in Documents under a name built from the client's name and the service month.
    ''' Open throws if it is missing. Each page is a block of 64 rows. Detail lines start at rows
    ''' 23, 87 and 151, and the page footers sit at rows 64, 128 and 192. Every row of DataGridView2
    ''' is written to all three blocks. Numbers are split into one character per box, with boxes
    ''' three columns apart, and right-aligned by blanking the unused left boxes.
    ''' </summary>
    Public Sub 様式第四の二4()
        'Excel(VBA)変数を作成 
        Dim COM_EXCEL As Excel.Application  '新しいExcelアプリケーション
        ' Each intermediate COM object (book, book collection, sheet, sheet collection) gets its
        ' own variable so that Finally can release it. Chained calls such as
        ' COM_EXCEL.Workbooks.Open would create references nobody holds, and those can keep the
        ' Excel process running after Quit.
        Dim COM_EXCELBOOK As Excel.Workbook        'エクセルブック用
        Dim COM_EXCELBOOKS As Excel.Workbooks      'エクセルブックス用(ブックの集合) 
        Dim COM_EXCELSHEET As Excel.Worksheet      'エクセルシート用
        ' Together with the application, these four variables are the whole set that Finally
        ' passes to MRComObject, innermost first.
        Dim COM_EXCELSHEETS As Excel.Sheets        'エクセルシートコレクション

        '''''''''''''''''''''''''''''''
        'データベース読み込み宣言(はじまり)
        Dim cn As System.Data.OleDb.OleDbConnection     'アクセスするデータベース場所とパスを設定 
        ' The adapter runs the SELECT built below over cn. Because cn is already open when Fill
        ' runs, Fill leaves it open, and only the Finally block closes it.
        Dim da As System.Data.OleDb.OleDbDataAdapter    'データベースから取得したデータ操作 
        ' Receives the rows of 様式第四 that match the selected month and 整理番号.
        Dim dt As System.Data.DataTable                 'データベースから取得するデータテーブル

        ' Holds the full workbook path. It is set once for Open and again, to the same value,
        ' before SaveAs.
        Dim COM_EXCELNAME As String                    '出力するテンプレート名
        ' Zero-based grid row index. Each page block adds it to that block's first detail row, so
        ' the grid and the sheet line up one to one.
        Dim rowcnt As Integer
        '''''''''''''''''''''''''''''

        '■基本処理開始　1/5（エクセルの起動）
        'Excelアプリケーションを起動 
        COM_EXCEL = New Excel.Application
        ' Excel is started before the Try, so Finally can always call Quit on it. Any failure from
        ' here on still reaches the cleanup, for example Open not finding the workbook or the
        ' database failing to open.
        Try
        '■基本2/5（エクセルブックの設定）
        COM_EXCELBOOKS = COM_EXCEL.Workbooks
        'OPENするファイル名を設定 
        COM_EXCELNAME = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & _
                        提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        'OPENしてエクセルブックを取得
        COM_EXCELBOOK = COM_EXCELBOOKS.Open(COM_EXCELNAME, , False)

        '■基本3/5（エクセルシートの設定）
        COM_EXCELSHEETS = COM_EXCELBOOK.Worksheets
        ' Worksheets.Item is 1-based in Excel, so index 1 is the first worksheet in tab order,
        ' whatever its name.
        COM_EXCELSHEET = COM_EXCELSHEETS.Item(1)  'Sheet1を対象

        ' Keeps the Excel window hidden while the cells are written.
        COM_EXCEL.Visible = False
        COM_EXCEL.Visible = False
        ' The database path is fixed in the connection string. The Jet 4.0 OLE DB provider exists
        ' only as a 32-bit component, so Open can succeed only in a 32-bit process.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Opened before the adapter is built so that Fill uses this open connection. The
        ' connection then stays open through all the sheet writes until Finally.
        cn.Open()
        'データベースから、指定した実施年月を読込む(プロバイダの選択のため一旦adp使用）
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)    '(はファイル指定の前)データベースから読込む
        ' OleDb binds parameters by position, not by name, so this value fills the single ? in the
        ' query. The name given here serves only as a label.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New System.Data.DataTable
        da.Fill(dt)

        ' Every write inside this With goes to the first worksheet. Each .Cells(row, col) = value
        ' sets that cell's value through late binding.
        With COM_EXCELSHEET
            '■明細（１枚目）
            For rowcnt = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1   '基本4/5（データ出力）データグリッドビューの行数を取得
                ' Page 1 block: grid row n goes to sheet row 23 + n, so grid rows 0, 1 and 2 land
                ' on rows 23, 24 and 25. The service type is copied whole into column 6 with no
                ' splitting.
                .Cells(23 + rowcnt, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(1).Value                     '給付費明細欄【サービス種類】
                ' The item code is spread one character per box over columns 35 to 50, three
                ' columns apart. For "123456" the six boxes get 1, 2, 3, 4, 5 and 6. Mid returns
                ' an empty string for any position past the end of a shorter code.
                .Cells(23 + rowcnt, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)            '給付費明細欄【項目コード】1桁目
                .Cells(23 + rowcnt, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 2, 1)          '給付費明細欄【項目コード】2桁目
                .Cells(23 + rowcnt, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 3, 1)          '給付費明細欄【項目コード】3桁目
                .Cells(23 + rowcnt, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 4, 1)          '給付費明細欄【項目コード】4桁目
                .Cells(23 + rowcnt, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 5, 1)          '給付費明細欄【項目コード】5桁目
                .Cells(23 + rowcnt, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)           '給付費明細欄【項目コード】6桁目
                ' Service units or days use four boxes: columns 53, 56, 59 and 62. With four
                ' characters, each box gets one digit, so "1234" gives 1, 2, 3, 4.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value) = 4 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(23 + rowcnt, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)        '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(23 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 3, 1)        '給付費明細欄【サービス単位数または日数】3桁目
                    .Cells(23 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)         '給付費明細欄【サービス単位数または日数】4桁目
                End If
                ' Three characters: the leftmost box is blanked and the digits shift right, so
                ' "850" gives blank, 8, 5, 0. The length tests are separate Ifs, not ElseIf, so
                ' any later branch that matches rewrites these same columns.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 3 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(23 + rowcnt, 53) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)        '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(23 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)         '給付費明細欄【サービス単位数または日数】4桁目
                End If
                ' Two characters: the two left boxes are blanked, so "30" gives blank, blank, 3,
                ' 0.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 2 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(23 + rowcnt, 53) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 56) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)        '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(23 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】4桁目
                End If
                ' The rate has two boxes, columns 65 and 68. DBNull clears both. "90" writes 9
                ' into column 65 and 0 into column 68. A single character writes only column 68
                ' and leaves 65 untouched.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value) = False Then   '給付費明細欄【保険給付率】1または3桁
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value)) = 2 Then
                        .Cells(23 + rowcnt, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value, 1)       '給付費明細欄【保険給付率】1桁目
                        .Cells(23 + rowcnt, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value, 1)      '給付費明細欄【保険給付率】3桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value)) = 1 Then                                                                                              '給付費明細欄【保険給付率】3桁目
                        .Cells(23 + rowcnt, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(4).Value, 1)      '給付費明細欄【保険給付率】3桁目
                    End If
                Else
                    .Cells(23 + rowcnt, 65) = ""                       '給付費明細欄【保険給付率】1桁目
                    .Cells(23 + rowcnt, 68) = ""                       '給付費明細欄【保険給付率】3桁目
                End If
                ' The insurance amount uses six boxes, columns 71 to 86, right-aligned by length,
                ' with one branch for each length from 6 down to 2. DBNull clears all six. A
                ' one-character amount matches none of the branches, so the boxes keep their
                ' earlier content.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value)) = 6 Then '給付費明細欄【保険給付額】6桁目
                        ' A leading "0" is left blank here. Under Option Strict Off the
                        ' one-character string is compared with 0 as a number, so "0" equals 0.
                        ' For "012345" the boxes get blank, 1, 2, 3, 4, 5. IIf evaluates both of
                        ' its branches before it chooses.
                        .Cells(23 + rowcnt, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1))       '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 2, 1)           '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 3, 1)           '給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 4, 1)           '給付費明細欄【保険給付額】4桁目
                        .Cells(23 + rowcnt, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 5, 1)           '給付費明細欄【保険給付額】5桁目
                        .Cells(23 + rowcnt, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)      '給付費明細欄【保険給付額】6桁目
                    End If
                    ' Five characters: column 71 is blanked, and "12345" fills columns 74, 77, 80,
                    ' 83 and 86 with 1 to 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value)) = 5 Then	'給付費明細欄【保険給付額】5桁目
                        .Cells(23 + rowcnt, 71) = ""                         '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)            '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 2, 1)           '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 3, 1)           '給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 4, 1)           '給付費明細欄【保険給付額】4桁目
                        .Cells(23 + rowcnt, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)          '給付費明細欄【保険給付額】5桁目
                    End If
                    ' Four characters: columns 71 and 74 are blanked, so "4800" puts 4, 8, 0, 0
                    ' into columns 77, 80, 83 and 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value)) = 4 Then	'給付費明細欄【保険給付額】4桁目
                        .Cells(23 + rowcnt, 71) = ""                         '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 74) = ""                         '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)            '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 2, 1)           '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 3, 1)           '給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)          '給付費明細欄【保険給付額】4桁目
                    End If
                    ' Three characters: the first three boxes are blanked, and "250" writes 2, 5
                    ' and 0 into columns 80, 83 and 86. As in the six-character case, a leading
                    ' "0" in column 80 is left blank.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value)) = 3 Then	'給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 71) = ""                         '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 74) = ""                         '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 77) = ""                         '給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1))            '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 2, 1)           '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)          '給付費明細欄【保険給付額】3桁目
                    End If
                    ' Two characters: only columns 83 and 86 receive digits, so "75" gives 7 and
                    ' 5, and the four boxes to the left are cleared.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value)) = 2 Then	'給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 71) = ""                         '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 74) = ""                         '給付費明細欄【保険給付額】2桁目
                        .Cells(23 + rowcnt, 77) = ""                         '給付費明細欄【保険給付額】3桁目
                        .Cells(23 + rowcnt, 80) = ""                         '給付費明細欄【保険給付額】4桁目
                        .Cells(23 + rowcnt, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)              '給付費明細欄【保険給付額】1桁目
                        .Cells(23 + rowcnt, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(5).Value, 1)           '給付費明細欄【保険給付額】2桁目
                    End If
                Else
                    ' No amount in the grid: all six boxes are cleared, so no value the sheet held
                    ' before remains in this row.
                    .Cells(23 + rowcnt, 71) = ""                       '給付費明細欄【保険給付額】1桁目
                    .Cells(23 + rowcnt, 74) = ""                       '給付費明細欄【保険給付額】2桁目
                    .Cells(23 + rowcnt, 77) = ""                       '給付費明細欄【保険給付額】3桁目
                    .Cells(23 + rowcnt, 80) = ""                       '給付費明細欄【保険給付額】4桁目
                    .Cells(23 + rowcnt, 83) = ""                       '給付費明細欄【保険給付額】5桁目
                    .Cells(23 + rowcnt, 86) = ""                       '給付費明細欄【保険給付額】6桁目
                End If

                ' Public-funded units or days use two boxes, columns 89 and 92. "12" gives 1 and
                ' 2. "5" blanks column 89 and puts 5 in column 92. DBNull clears both. A value
                ' longer than two characters matches neither branch and writes nothing.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 2 Then	'給付費明細欄【公費単位数または日数】2桁目
                        .Cells(23 + rowcnt, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(23 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)          '給付費明細欄【公費単位数または日数】2桁目
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 1 Then	'給付費明細欄【公費単位数または日数】1桁目
                        .Cells(23 + rowcnt, 89) = ""                              '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(23 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                    End If
                Else
                    .Cells(23 + rowcnt, 89) = ""                          '給付費明細欄【公費単位数または日数】1桁目
                    .Cells(23 + rowcnt, 92) = ""                          '給付費明細欄【公費単位数または日数】2桁目
                End If

                ' The public-funded amount uses five boxes, columns 95, 98, 101, 104 and 107. It
                ' is right-aligned the same way as the insurance amount, with one branch for each
                ' length from 5 down to 1.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 5 Then	'給付費明細欄【公費保険給付額】5桁目
                        .Cells(23 + rowcnt, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)          '給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)         '給付費明細欄【公費保険給付額】3桁目
                        .Cells(23 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 4, 1)         '給付費明細欄【公費保険給付額】4桁目
                        .Cells(23 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】5桁目
                    End If
                    ' Four characters: column 95 is blanked, so "3600" gives blank, 3, 6, 0, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 4 Then	'給付費明細欄【公費保険給付額】4桁目
                        .Cells(23 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)        '給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)        '給付費明細欄【公費保険給付額】3桁目
                        .Cells(23 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】4桁目
                    End If
                    ' Three characters: columns 95 and 98 are blanked, so "420" fills columns 101
                    ' to 107 with 4, 2, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 3 Then	'給付費明細欄【公費保険給付額】3桁目
                        .Cells(23 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)         '給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】3桁目
                    End If
                    ' Two characters: the first three boxes are blanked, so "80" puts 8 in column
                    ' 104 and 0 in column 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 2 Then	'給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(23 + rowcnt, 101) = ""                             '給付費明細欄【公費保険給付額】3桁目
                        .Cells(23 + rowcnt, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】2桁目
                    End If
                    ' One character: the four left boxes are blanked. A value of "0" also leaves
                    ' column 107 blank, so a zero amount prints as an empty row of boxes rather
                    ' than 0, while "7" puts 7 in column 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 1 Then	'給付費明細欄【公費保険給付額】1桁目
                        .Cells(23 + rowcnt, 95) = ""
                        .Cells(23 + rowcnt, 98) = ""
                        .Cells(23 + rowcnt, 101) = ""
                        .Cells(23 + rowcnt, 104) = ""
                        .Cells(23 + rowcnt, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1))         '給付費明細欄【公費保険給付額】1桁目
                    End If
                Else
                    ' No public-funded amount: all five boxes are cleared.
                    .Cells(23 + rowcnt, 95) = ""                                   '給付費明細欄【公費保険給付額】1桁目
                    .Cells(23 + rowcnt, 98) = ""                                   '給付費明細欄【公費保険給付額】2桁目
                    .Cells(23 + rowcnt, 101) = ""                                  '給付費明細欄【公費保険給付額】3桁目
                    .Cells(23 + rowcnt, 104) = ""                                  '給付費明細欄【公費保険給付額】4桁目
                    .Cells(23 + rowcnt, 107) = ""                                  '給付費明細欄【公費保険給付額】5桁目
                End If
                ' Column 110 takes grid cell 10 whole, not split into boxes, or an empty string
                ' when the cell holds DBNull.
                .Cells(23 + rowcnt, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) '世帯合計負担額
            Next rowcnt

            '■明細（２枚目）
            For rowcnt = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1   '基本4/5（データ出力）データグリッドビューの行数を取得
                ' Page 2 block starts at row 87, 64 rows below page 1, so grid row n lands on row
                ' 87 + n. Service type and item code are filled exactly as on page 1.
                .Cells(87 + rowcnt, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(1).Value                     '給付費明細欄【サービス種類】
                .Cells(87 + rowcnt, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)            '給付費明細欄【項目コード】1桁目
                .Cells(87 + rowcnt, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 2, 1)          '給付費明細欄【項目コード】2桁目
                .Cells(87 + rowcnt, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 3, 1)          '給付費明細欄【項目コード】3桁目
                .Cells(87 + rowcnt, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 4, 1)          '給付費明細欄【項目コード】4桁目
                .Cells(87 + rowcnt, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 5, 1)          '給付費明細欄【項目コード】5桁目
                .Cells(87 + rowcnt, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)           '給付費明細欄【項目コード】6桁目
                ' Same length-based right alignment for units or days as on page 1, into the same
                ' four columns.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value) = 4 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(87 + rowcnt, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)        '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(87 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 3, 1)        '給付費明細欄【サービス単位数または日数】3桁目
                    .Cells(87 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)         '給付費明細欄【サービス単位数または日数】4桁目
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 3 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(87 + rowcnt, 53) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)        '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(87 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)         '給付費明細欄【サービス単位数または日数】4桁目
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 2 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(87 + rowcnt, 53) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 56) = ""                          '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)        '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(87 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)          '給付費明細欄【サービス単位数または日数】4桁目
                End If
                ' Unlike page 1, the insurance rate and amount boxes (columns 65 to 86) are always
                ' cleared here, whatever the grid holds for them.
                .Cells(87 + rowcnt, 65) = ""                       '給付費明細欄【保険給付率】1桁目
                .Cells(87 + rowcnt, 68) = ""                       '給付費明細欄【保険給付率】3桁目
                .Cells(87 + rowcnt, 71) = ""                       '給付費明細欄【保険給付額】1桁目
                .Cells(87 + rowcnt, 74) = ""                       '給付費明細欄【保険給付額】2桁目
                .Cells(87 + rowcnt, 77) = ""                       '給付費明細欄【保険給付額】3桁目
                .Cells(87 + rowcnt, 80) = ""                       '給付費明細欄【保険給付額】4桁目
                .Cells(87 + rowcnt, 83) = ""                       '給付費明細欄【保険給付額】5桁目
                .Cells(87 + rowcnt, 86) = ""                       '給付費明細欄【保険給付額】6桁目
                ' Public-funded units and amount follow the page 1 rules unchanged, into the same
                ' columns.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 2 Then	'給付費明細欄【公費単位数または日数】2桁目
                        .Cells(87 + rowcnt, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(87 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)          '給付費明細欄【公費単位数または日数】2桁目
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 1 Then	'給付費明細欄【公費単位数または日数】1桁目
                        .Cells(87 + rowcnt, 89) = ""                              '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(87 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                    End If
                Else
                    .Cells(87 + rowcnt, 89) = ""                          '給付費明細欄【公費単位数または日数】1桁目
                    .Cells(87 + rowcnt, 92) = ""                          '給付費明細欄【公費単位数または日数】2桁目
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 5 Then	'給付費明細欄【公費保険給付額】5桁目
                        .Cells(87 + rowcnt, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)          '給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)         '給付費明細欄【公費保険給付額】3桁目
                        .Cells(87 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 4, 1)         '給付費明細欄【公費保険給付額】4桁目
                        .Cells(87 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】5桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 4 Then	'給付費明細欄【公費保険給付額】4桁目
                        .Cells(87 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)        '給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)        '給付費明細欄【公費保険給付額】3桁目
                        .Cells(87 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】4桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 3 Then	'給付費明細欄【公費保険給付額】3桁目
                        .Cells(87 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)         '給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】3桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 2 Then	'給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(87 + rowcnt, 101) = ""                             '給付費明細欄【公費保険給付額】3桁目
                        .Cells(87 + rowcnt, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】2桁目
                    End If
                    ' A one-character "0" leaves all five public-funded amount boxes blank on this
                    ' page too.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 1 Then	'給付費明細欄【公費保険給付額】1桁目
                        .Cells(87 + rowcnt, 95) = ""
                        .Cells(87 + rowcnt, 98) = ""
                        .Cells(87 + rowcnt, 101) = ""
                        .Cells(87 + rowcnt, 104) = ""
                        .Cells(87 + rowcnt, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1))         '給付費明細欄【公費保険給付額】1桁目
                    End If
                Else
                    .Cells(87 + rowcnt, 95) = ""                                   '給付費明細欄【公費保険給付額】1桁目
                    .Cells(87 + rowcnt, 98) = ""                                   '給付費明細欄【公費保険給付額】2桁目
                    .Cells(87 + rowcnt, 101) = ""                                  '給付費明細欄【公費保険給付額】3桁目
                    .Cells(87 + rowcnt, 104) = ""                                  '給付費明細欄【公費保険給付額】4桁目
                    .Cells(87 + rowcnt, 107) = ""                                  '給付費明細欄【公費保険給付額】5桁目
                End If
                ' Column 110 is copied as on page 1, with DBNull written as an empty string.
                .Cells(87 + rowcnt, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) '世帯合計負担額
            Next rowcnt

            '■明細（3枚目）
            For rowcnt = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1   '基本4/5（データ出力）データグリッドビューの行数を取得
                ' Page 3 block starts at row 151, another 64 rows down. It repeats the page 2
                ' layout: the same columns are filled from the grid, and columns 65 to 86 are
                ' cleared.
                .Cells(151 + rowcnt, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(1).Value                     '給付費明細欄【サービス種類】
                .Cells(151 + rowcnt, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)            '給付費明細欄【項目コード】1桁目
                .Cells(151 + rowcnt, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 2, 1)          '給付費明細欄【項目コード】2桁目
                .Cells(151 + rowcnt, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 3, 1)          '給付費明細欄【項目コード】3桁目
                .Cells(151 + rowcnt, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 4, 1)          '給付費明細欄【項目コード】4桁目
                .Cells(151 + rowcnt, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 5, 1)          '給付費明細欄【項目コード】5桁目
                .Cells(151 + rowcnt, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(2).Value, 1)           '給付費明細欄【項目コード】6桁目
                ' Units or days are right-aligned into columns 53 to 62 exactly as on the other
                ' two pages.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value) = 4 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(151 + rowcnt, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)       '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)     '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(151 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 3, 1)      '給付費明細欄【サービス単位数または日数】3桁目
                    .Cells(151 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)      '給付費明細欄【サービス単位数または日数】4桁目
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 3 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(151 + rowcnt, 53) = ""                       '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)       '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 2, 1)     '給付費明細欄【サービス単位数または日数】2桁目
                    .Cells(151 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)      '給付費明細欄【サービス単位数または日数】4桁目
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value)) = 2 Then    '給付費明細欄【サービス単位数または日数】
                    .Cells(151 + rowcnt, 53) = ""                       '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 56) = ""                       '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)     '給付費明細欄【サービス単位数または日数】1桁目
                    .Cells(151 + rowcnt, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(3).Value, 1)      '給付費明細欄【サービス単位数または日数】4桁目
                End If
                ' As on page 2, the insurance rate and amount boxes are blanked rather than filled
                ' from the grid.
                .Cells(151 + rowcnt, 65) = ""                          '給付費明細欄【保険給付率】1桁目
                .Cells(151 + rowcnt, 68) = ""                          '給付費明細欄【保険給付率】3桁目
                .Cells(151 + rowcnt, 71) = ""                          '給付費明細欄【保険給付額】1桁目
                .Cells(151 + rowcnt, 74) = ""                          '給付費明細欄【保険給付額】2桁目
                .Cells(151 + rowcnt, 77) = ""                          '給付費明細欄【保険給付額】3桁目
                .Cells(151 + rowcnt, 80) = ""                          '給付費明細欄【保険給付額】4桁目
                .Cells(151 + rowcnt, 83) = ""                          '給付費明細欄【保険給付額】5桁目
                .Cells(151 + rowcnt, 86) = ""                          '給付費明細欄【保険給付額】6桁目
                ' Public-funded units: two boxes, filled or cleared by the same rules as on pages
                ' 1 and 2.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 2 Then	'給付費明細欄【公費単位数または日数】2桁目
                        .Cells(151 + rowcnt, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(151 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)          '給付費明細欄【公費単位数または日数】2桁目
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value)) = 1 Then	'給付費明細欄【公費単位数または日数】1桁目
                        .Cells(151 + rowcnt, 89) = ""                              '給付費明細欄【公費単位数または日数】1桁目
                        .Cells(151 + rowcnt, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(6).Value, 1)           '給付費明細欄【公費単位数または日数】1桁目
                    End If
                Else
                    .Cells(151 + rowcnt, 89) = ""                             '給付費明細欄【公費単位数または日数】1桁目
                    .Cells(151 + rowcnt, 92) = ""                             '給付費明細欄【公費単位数または日数】2桁目
                End If

                ' Public-funded amount: five boxes, right-aligned by length, and zero prints as
                ' blank, as on the other pages.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 5 Then	'給付費明細欄【公費保険給付額】5桁目
                        .Cells(151 + rowcnt, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)          '給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)         '給付費明細欄【公費保険給付額】3桁目
                        .Cells(151 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 4, 1)         '給付費明細欄【公費保険給付額】4桁目
                        .Cells(151 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】5桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 4 Then	'給付費明細欄【公費保険給付額】4桁目
                        .Cells(151 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)        '給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 3, 1)        '給付費明細欄【公費保険給付額】3桁目
                        .Cells(151 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】4桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 3 Then	'給付費明細欄【公費保険給付額】3桁目
                        .Cells(151 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)          '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 2, 1)         '給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】3桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 2 Then	'給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 95) = ""                              '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 98) = ""                              '給付費明細欄【公費保険給付額】2桁目
                        .Cells(151 + rowcnt, 101) = ""                             '給付費明細欄【公費保険給付額】3桁目
                        .Cells(151 + rowcnt, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1)         '給付費明細欄【公費保険給付額】2桁目
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value)) = 1 Then	'給付費明細欄【公費保険給付額】1桁目
                        .Cells(151 + rowcnt, 95) = ""
                        .Cells(151 + rowcnt, 98) = ""
                        .Cells(151 + rowcnt, 101) = ""
                        .Cells(151 + rowcnt, 104) = ""
                        .Cells(151 + rowcnt, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(7).Value, 1))         '給付費明細欄【公費保険給付額】1桁目
                    End If
                Else
                    .Cells(151 + rowcnt, 95) = ""                                   '給付費明細欄【公費保険給付額】1桁目
                    .Cells(151 + rowcnt, 98) = ""                                   '給付費明細欄【公費保険給付額】2桁目
                    .Cells(151 + rowcnt, 101) = ""                                  '給付費明細欄【公費保険給付額】3桁目
                    .Cells(151 + rowcnt, 104) = ""                                  '給付費明細欄【公費保険給付額】4桁目
                    .Cells(151 + rowcnt, 107) = ""                                  '給付費明細欄【公費保険給付額】5桁目
                End If
                ' Column 110 for page 3, copied whole, with DBNull written as an empty string.
                .Cells(151 + rowcnt, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(rowcnt).Cells(10).Value) '世帯合計負担額
            Next rowcnt

            ' The footer stamps run after all three loops, so they are the last writes to rows 64,
            ' 128 and 192. Column 115 gets the page total, 3, on every page, and column 130 gets
            ' that page's own number, 1 to 3.
            .Cells(64, 115) = 3                                     '印刷ページ数
            .Cells(64, 130) = 1                                     '丁数（1枚目）
            .Cells(128, 115) = 3                                     '印刷ページ数
            .Cells(128, 130) = 2                                     '丁数（2枚目）
            .Cells(192, 115) = 3                                     '印刷ページ数
            .Cells(192, 130) = 3                                     '丁数（3枚目）

        End With

        '名前を付けて保存
        '■基本5/5（エクセルブックの保存）
        COM_EXCEL.DisplayAlerts = False     'アラート非表示
        ' Application.Version is a string such as "16.0", and with Option Strict Off it is
        ' compared here as a number. Version 12 is the first that writes the .xlsx format used in
        ' the file name. On an older version nothing is saved or closed here, and the later Quit,
        ' with alerts off, discards the changes.
        If COM_EXCEL.Version >= 12 Then
            ' The output name is the one the workbook was opened under. With alerts off, the
            ' existing file of this name in Documents is replaced without a prompt.
            COM_EXCELNAME = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                              "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & _
                              提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

            ' ActiveWorkbook is the book opened above, which Open made active in this new
            ' instance. SaveAs writes it to the path just rebuilt.
            COM_EXCEL.ActiveWorkbook.SaveAs(COM_EXCELNAME)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more and then closes the book. The reference held in
            ' COM_EXCELBOOK still has to be released in Finally.
            COM_EXCEL.ActiveWorkbook.Close(True)        'エクセルブックを保存・終了
        End If
        ' Restored only on this normal path. Finally turns alerts off again before quitting.
        COM_EXCEL.DisplayAlerts = True      'アラート表示に戻す

        Finally
        ' cn is Nothing if the failure came before the connection was created, hence the check
        ' before Close.
        If cn IsNot Nothing Then cn.Close()
        ' References are released from the innermost object outward: sheet before sheets, book
        ' before books, and the application last, only after Quit.
        MRComObject(COM_EXCELSHEET, False)
        MRComObject(COM_EXCELSHEETS, False)
        MRComObject(COM_EXCELBOOK, False)
        MRComObject(COM_EXCELBOOKS, False)

        'Excel終了
        COM_EXCEL.DisplayAlerts = False
        ' Alerts are off at this point, so a book left unsaved, after an error or when the version
        ' check skipped the save, is discarded without a save prompt that would stall the hidden
        ' instance.
        COM_EXCEL.Quit()              'エクセルを終了
        ' The application reference is released only after Quit, because Quit is called through
        ' it.
        MRComObject(COM_EXCEL, False)                      'Excel終了
        End Try
        '■終了

    End Sub

End Module
