' Fills a form layout on the first worksheet of an existing Excel workbook from one 様式第四 record,
' then saves the workbook over itself. The person's name, the month and 整理番号 are read from
' controls on 提供サービス_実績フォロー. The name and month pick the workbook file in the Documents folder,
' and the month and 整理番号 select the database record through OLE DB. Every field is written twice,
' into two copies of the form 64 rows apart. Most numbers and dates are split into single
' characters so that each lands in its own cell. Excel is quit in the Finally block whether
' filling succeeds or throws.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Reflection
Partial Module 帳票サービス提供証明書6複数公費2作成
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the Text of 氏名, cbo実施年月 and txt整理番号
    ''' on 提供サービス_実績フォロー, so those controls must already hold the target person and month when this
    ''' is called.
    ''' </summary>
    Public Sub 様式第四3()

        Dim objCN As System.Data.OleDb.OleDbConnection
        Dim objCmd As System.Data.OleDb.OleDbDataAdapter
        Dim dataTable1 As System.Data.DataTable

        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim strFileName As String

        '追加2014/01/28
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' Each counter from i through ZF drives exactly one field group's loop of two passes. No
        ' counter carries a value from one group to the next.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim zz As Integer
        Dim ZA As Integer
        Dim ZB As Integer
        Dim ZC As Integer
        Dim ZD As Integer
        Dim ZE As Integer
        Dim ZF As Integer


        ' Built only inside the version check below. When that branch is skipped, it stays unset
        ' and nothing is saved.
        Dim xlNewFileName As String

        ' Excel is started before the Try, so the Finally block that quits it covers everything
        ' from opening the workbook onward.
        xlApp = New Excel.Application
        Try

        xlBooks = xlApp.Workbooks
        'テンプレートのブックを開く
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
        ' The workbook is opened read-write from Documents, under a name built from the
        ' resident's name and the selected month. That file must already exist, or Open throws
        ' before anything is written.
        xlBook = xlBooks.Open(strFileName, , False)

        'テンプレートブックの各シートを取得 2014/01/29
        xlSheets = xlBook.Worksheets
        '最初のシートを取得
        xlSheet = xlSheets.Item(1)

        'ウィンドウ表示[False:非表示/True:表示]
        xlApp.Visible = False

        '開いているブックをアクティブにする
        xlApp.Visible = False

        'データベースオープン
        objCN = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Access database is opened at a fixed path through the Jet 4.0 provider. Opening
        ' fails if that file or the provider is not present on the machine.
        objCN.Open()

        '様式第四テーブルオープン
        objCmd = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM " & "様式第四" & " WHERE 実施年月=?" & " AND " & "整理番号 =?", objCN)
        ' OLE DB binds "?" placeholders by position, not by name, so these two AddWithValue calls
        ' must stay in the same order as 実施年月 and 整理番号 in the WHERE clause. The "@" names are
        ' ignored.
        objCmd.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the typed 整理番号 into a number, reading leading digits only. For example "0012"
        ' becomes 12, and text with no leading digits becomes 0, which then matches only a record
        ' numbered 0.
        objCmd.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dataTable1 = New System.Data.DataTable()
        ' Fill loads every matching row, but everything below reads only row 0. If no record
        ' matches the month and 整理番号, the first field read fails, and the Finally still quits
        ' Excel without saving.
        objCmd.Fill(dataTable1)
        ' The connection is closed as soon as the rows are in memory. All later reads come from
        ' dataTable1, not the database.
        objCN.Close()

        '緊急時傷病名1から緊急時傷病名3
        With xlSheet

            ' The first copy of each field uses its base row and the second copy the row 64 below.
            ' For i = 1 the row is 33, and for i = 2 it is 33 + 64 = 97. Every loop below uses the
            ' same two-pass pattern.
            For i = 1 To 2
                ' 緊急時傷病名1 to 3 go whole into column 23 on consecutive rows 33, 34 and 35 (97 to 99
                ' in the second copy).
                .Cells(33 + (i - 1) * 64, 23) = IIf(IsDBNull(dataTable1(0).Item("緊急時傷病名1").ToString), "", dataTable1(0).Item("緊急時傷病名1").ToString)
            Next
            For j = 1 To 2
                .Cells(34 + (j - 1) * 64, 23) = IIf(IsDBNull(dataTable1(0).Item("緊急時傷病名2").ToString), "", dataTable1(0).Item("緊急時傷病名2").ToString)
            Next
            For k = 1 To 2
                .Cells(35 + (k - 1) * 64, 23) = IIf(IsDBNull(dataTable1(0).Item("緊急時傷病名3").ToString), "", dataTable1(0).Item("緊急時傷病名3").ToString)
            Next

            '年月日
            '緊急治療開始年月日1
            For l = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急治療開始年月日1").ToString) Then
                    ' The date string is spread over six cells. Characters 2, 3, 5, 6 and 8 go to
                    ' columns 100, 105, 115, 120 and 130, and the last character goes to 135.
                    ' Characters 1, 4 and 7 are never written. With a nine-character value
                    ' "ABCDEFGHI", the cells get B, C, E, F, H and I.
                    .Cells(33 + (l - 1) * 64, 100) = Mid(dataTable1(0).Item("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(33 + (l - 1) * 64, 105) = Mid(dataTable1(0).Item("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(33 + (l - 1) * 64, 115) = Mid(dataTable1(0).Item("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(33 + (l - 1) * 64, 120) = Mid(dataTable1(0).Item("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(33 + (l - 1) * 64, 130) = Mid(dataTable1(0).Item("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(33 + (l - 1) * 64, 135) = Right(dataTable1(0).Item("緊急治療開始年月日1").ToString, 1)
                End If
            Next
            '緊急治療開始年月日2
            For m = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急治療開始年月日2").ToString) Then
                    ' Same character positions as 緊急治療開始年月日1, one row lower (34 and 98).
                    .Cells(34 + (m - 1) * 64, 100) = Mid(dataTable1(0).Item("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(34 + (m - 1) * 64, 105) = Mid(dataTable1(0).Item("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(34 + (m - 1) * 64, 115) = Mid(dataTable1(0).Item("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(34 + (m - 1) * 64, 120) = Mid(dataTable1(0).Item("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(34 + (m - 1) * 64, 130) = Mid(dataTable1(0).Item("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(34 + (m - 1) * 64, 135) = Right(dataTable1(0).Item("緊急治療開始年月日2").ToString, 1)
                End If
            Next
            '緊急治療開始年月日3
            For n = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急治療開始年月日3").ToString) Then
                    ' Same character positions again, on rows 35 and 99.
                    .Cells(35 + (n - 1) * 64, 100) = Mid(dataTable1(0).Item("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(35 + (n - 1) * 64, 105) = Mid(dataTable1(0).Item("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(35 + (n - 1) * 64, 115) = Mid(dataTable1(0).Item("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(35 + (n - 1) * 64, 120) = Mid(dataTable1(0).Item("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(35 + (n - 1) * 64, 130) = Mid(dataTable1(0).Item("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(35 + (n - 1) * 64, 135) = Right(dataTable1(0).Item("緊急治療開始年月日3").ToString, 1)
                End If
            Next

            '緊急時治療管理単位数計
            For o = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急時治療管理単位数計").ToString) Then
                    ' The stored text is copied whole into column 36 of row 36. The count in
                    ' column 54 and the days in columns 72 and 76 share that row.
                    .Cells(36 + (o - 1) * 64, 36) = dataTable1(0).Item("緊急時治療管理単位数計").ToString
                End If
            Next
            '単位数
            '緊急時治療管理単位数
            For p = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急時治療管理単位数").ToString) Then
                    .Cells(36 + (p - 1) * 64, 54) = dataTable1(0).Item("緊急時治療管理単位数").ToString
                End If
            Next
            '緊急時治療管理日
            '日数
            For q = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("緊急時治療管理日").ToString) Then
                    ' Day counts are split over two boxes. A two-character value such as "15" puts
                    ' 1 in column 72 and 5 in column 76. A one-character value such as "7" leaves
                    ' column 72 empty and puts 7 in column 76. A value longer than two characters
                    ' shows only its last character.
                    .Cells(36 + (q - 1) * 64, 72) = IIf(Len(dataTable1(0).Item("緊急時治療管理日").ToString) = 2, Left(dataTable1(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + (q - 1) * 64, 76) = Right(dataTable1(0).Item("緊急時治療管理日").ToString, 1)
                End If
            Next

            'リハビリテーション
            For r = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("リハビリテーション").ToString) Then
                    ' リハビリテーション, 処置, 手術, 麻酔 and 放射線治療 go whole into column 36 on rows 37 to 41.
                    ' Their total goes on row 42.
                    .Cells(37 + (r - 1) * 64, 36) = dataTable1(0).Item("リハビリテーション").ToString
                End If
            Next
            '処置
            For s = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("処置").ToString) Then
                    .Cells(38 + (s - 1) * 64, 36) = dataTable1(0).Item("処置").ToString
                End If
            Next
            '手術
            For t = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("手術").ToString) Then
                    .Cells(39 + (t - 1) * 64, 36) = dataTable1(0).Item("手術").ToString
                End If
            Next
            '麻酔
            For u = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("麻酔").ToString) Then
                    .Cells(40 + (u - 1) * 64, 36) = dataTable1(0).Item("麻酔").ToString
                End If
            Next
            '放射線治療
            For v = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("放射線治療").ToString) Then
                    .Cells(41 + (v - 1) * 64, 36) = dataTable1(0).Item("放射線治療").ToString
                End If
            Next
            '合計
            For w = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("合計").ToString) Then
                    ' The value written is recomputed as the sum of the five item fields above,
                    ' not copied from 合計. 合計 only decides whether the line runs. Val reads leading
                    ' digits and gives 0 for empty text, so items of 10, 20, empty, empty and 5
                    ' produce 35.
                    .Cells(42 + (w - 1) * 64, 36) = IIf(IsDBNull(dataTable1(0).Item("リハビリテーション").ToString), 0, Val(dataTable1(0).Item("リハビリテーション").ToString)) + IIf(IsDBNull(dataTable1(0).Item("処置").ToString), 0, Val(dataTable1(0).Item("処置").ToString)) + IIf(IsDBNull(dataTable1(0).Item("手術").ToString), 0, Val(dataTable1(0).Item("手術").ToString)) + IIf(IsDBNull(dataTable1(0).Item("麻酔").ToString), 0, Val(dataTable1(0).Item("麻酔").ToString)) + IIf(IsDBNull(dataTable1(0).Item("放射線治療").ToString), 0, Val(dataTable1(0).Item("放射線治療").ToString))
                End If
            Next
            '往診
            '日数
            For x = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("往診日数").ToString) Then
                    ' Same two-box day split as 緊急時治療管理日, using columns 19 and 23 on row 43. For
                    ' example, "3" leaves column 19 empty and puts 3 in column 23.
                    .Cells(43 + (x - 1) * 64, 19) = IIf(Len(dataTable1(0).Item("往診日数").ToString) = 2, Left(dataTable1(0).Item("往診日数").ToString, 1), "")
                    .Cells(43 + (x - 1) * 64, 23) = Right(dataTable1(0).Item("往診日数").ToString, 1)
                End If
            Next
            '往診医療機関名
            For y = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("往診医療機関名").ToString) Then
                    ' The institution name shares row 43 with the visit days and is written whole
                    ' at column 44.
                    .Cells(43 + (y - 1) * 64, 44) = dataTable1(0).Item("往診医療機関名").ToString
                End If
            Next
            '通院
            '通院日数
            For z = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("通院日数").ToString) Then
                    ' Same two-box day split, here in columns 91 and 95 of row 43.
                    .Cells(43 + (z - 1) * 64, 91) = IIf(Len(dataTable1(0).Item("通院日数").ToString) = 2, Left(dataTable1(0).Item("通院日数").ToString, 1), "")
                    .Cells(43 + (z - 1) * 64, 95) = Right(dataTable1(0).Item("通院日数").ToString, 1)
                End If
            Next
            '通院医療機関名
            For zz = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("通院医療機関名").ToString) Then
                    .Cells(43 + (zz - 1) * 64, 116) = dataTable1(0).Item("通院医療機関名").ToString
                End If
            Next
            '摘要
            For ZA = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("摘要").ToString) Then
                    ' The 摘要 box beside the treatment items (row 38, column 54); row 43, column 116 is
                    ' 通院医療機関名's.
                    .Cells(38 + (ZA - 1) * 64, 54) = dataTable1(0).Item("摘要").ToString
                End If
            Next
            'サービス内容1から4
            For ZB = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("サービス内容1").ToString) Then
                    ' Text of at least five characters that ends in 食費 is replaced by "食費".
                    ' Otherwise, text ending in 室 is replaced by "居住費", and anything else is
                    ' written as stored. A four-character value ending in 食費 fails the length
                    ' test, reaches the 室 test, and prints unchanged.
                    .Cells(56 + (ZB - 1) * 64, 6) = IIf(Len(dataTable1(0).Item("サービス内容1").ToString) >= 5 And dataTable1(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf((dataTable1(0).Item("サービス内容1").ToString) Like "*室", "居住費", dataTable1(0).Item("サービス内容1").ToString))
                End If
                If Not IsDBNull(dataTable1(0).Item("サービス内容2").ToString) Then
                    .Cells(57 + (ZB - 1) * 64, 6) = IIf(Len(dataTable1(0).Item("サービス内容2").ToString) >= 5 And dataTable1(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf((dataTable1(0).Item("サービス内容2").ToString) Like "*室", "居住費", dataTable1(0).Item("サービス内容2").ToString))
                End If
                If Not IsDBNull(dataTable1(0).Item("サービス内容3").ToString) Then
                    .Cells(58 + (ZB - 1) * 64, 6) = IIf(Len(dataTable1(0).Item("サービス内容3").ToString) >= 5 And dataTable1(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf((dataTable1(0).Item("サービス内容3").ToString) Like "*室", "居住費", dataTable1(0).Item("サービス内容3").ToString))
                End If
                If Not IsDBNull(dataTable1(0).Item("サービス内容4").ToString) Then
                    .Cells(59 + (ZB - 1) * 64, 6) = IIf(Len(dataTable1(0).Item("サービス内容4").ToString) >= 5 And dataTable1(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf((dataTable1(0).Item("サービス内容4").ToString) Like "*室", "居住費", dataTable1(0).Item("サービス内容4").ToString))
                End If
            Next
            'サービスコード1から4
            For ZC = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("サービスコード1").ToString) Then
                    ' The service code is written one character per cell in columns 25, 28, 31, 34
                    ' and 37 (characters 1 to 5) and 40 (the last character). "123456" fills the
                    ' cells with 1 to 6. For a shorter code, Mid past the end yields empty text,
                    ' and the final cell still receives the last character.
                    .Cells(56 + (ZC - 1) * 64, 25) = Left(dataTable1(0).Item("サービスコード1").ToString, 1)
                    .Cells(56 + (ZC - 1) * 64, 28) = Mid(dataTable1(0).Item("サービスコード1").ToString, 2, 1)
                    .Cells(56 + (ZC - 1) * 64, 31) = Mid(dataTable1(0).Item("サービスコード1").ToString, 3, 1)
                    .Cells(56 + (ZC - 1) * 64, 34) = Mid(dataTable1(0).Item("サービスコード1").ToString, 4, 1)
                    .Cells(56 + (ZC - 1) * 64, 37) = Mid(dataTable1(0).Item("サービスコード1").ToString, 5, 1)
                    .Cells(56 + (ZC - 1) * 64, 40) = Right(dataTable1(0).Item("サービスコード1").ToString, 1)
                End If
                If Not IsDBNull(dataTable1(0).Item("サービスコード2").ToString) Then
                    .Cells(57 + (ZC - 1) * 64, 25) = Left(dataTable1(0).Item("サービスコード2").ToString, 1)
                    .Cells(57 + (ZC - 1) * 64, 28) = Mid(dataTable1(0).Item("サービスコード2").ToString, 2, 1)
                    .Cells(57 + (ZC - 1) * 64, 31) = Mid(dataTable1(0).Item("サービスコード2").ToString, 3, 1)
                    .Cells(57 + (ZC - 1) * 64, 34) = Mid(dataTable1(0).Item("サービスコード2").ToString, 4, 1)
                    .Cells(57 + (ZC - 1) * 64, 37) = Mid(dataTable1(0).Item("サービスコード2").ToString, 5, 1)
                    .Cells(57 + (ZC - 1) * 64, 40) = Right(dataTable1(0).Item("サービスコード2").ToString, 1)
                End If
                If Not IsDBNull(dataTable1(0).Item("サービスコード3").ToString) Then
                    .Cells(58 + (ZC - 1) * 64, 25) = Left(dataTable1(0).Item("サービスコード3").ToString, 1)
                    .Cells(58 + (ZC - 1) * 64, 28) = Mid(dataTable1(0).Item("サービスコード3").ToString, 2, 1)
                    .Cells(58 + (ZC - 1) * 64, 31) = Mid(dataTable1(0).Item("サービスコード3").ToString, 3, 1)
                    .Cells(58 + (ZC - 1) * 64, 34) = Mid(dataTable1(0).Item("サービスコード3").ToString, 4, 1)
                    .Cells(58 + (ZC - 1) * 64, 37) = Mid(dataTable1(0).Item("サービスコード3").ToString, 5, 1)
                    .Cells(58 + (ZC - 1) * 64, 40) = Right(dataTable1(0).Item("サービスコード3").ToString, 1)
                End If
                If Not IsDBNull(dataTable1(0).Item("サービスコード4").ToString) Then
                    .Cells(59 + (ZC - 1) * 64, 25) = Left(dataTable1(0).Item("サービスコード4").ToString, 1)
                    .Cells(59 + (ZC - 1) * 64, 28) = Mid(dataTable1(0).Item("サービスコード4").ToString, 2, 1)
                    .Cells(59 + (ZC - 1) * 64, 31) = Mid(dataTable1(0).Item("サービスコード4").ToString, 3, 1)
                    .Cells(59 + (ZC - 1) * 64, 34) = Mid(dataTable1(0).Item("サービスコード4").ToString, 4, 1)
                    .Cells(59 + (ZC - 1) * 64, 37) = Mid(dataTable1(0).Item("サービスコード4").ToString, 5, 1)
                    .Cells(59 + (ZC - 1) * 64, 40) = Right(dataTable1(0).Item("サービスコード4").ToString, 1)
                End If
            Next
            '費用単価1から4
            For ZD = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("費用単価1").ToString) Then
                    ' The price is right-aligned into four digit boxes at columns 43, 46, 49 and
                    ' 52, choosing boxes by length. "1234" gives 1, 2, 3, 4. "392" gives blank, 3,
                    ' 9, 2. "45" gives blank, blank, 4, 5. "7" fills only column 52.
                    .Cells(56 + (ZD - 1) * 64, 43) = IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 4, Left(dataTable1(0).Item("費用単価1").ToString, 1), "")
                    .Cells(56 + (ZD - 1) * 64, 46) = IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 4, Mid(dataTable1(0).Item("費用単価1").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 3, Left(dataTable1(0).Item("費用単価1").ToString, 1), ""))
                    .Cells(56 + (ZD - 1) * 64, 49) = IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 4, Mid(dataTable1(0).Item("費用単価1").ToString, 3, 1), IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 3, Mid(dataTable1(0).Item("費用単価1").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価1").ToString) = 2, Left(dataTable1(0).Item("費用単価1").ToString, 1), "")))
                    ' The units box takes the last character unless the value equals 0. In that
                    ' case all four boxes end up blank rather than showing a zero.
                    .Cells(56 + (ZD - 1) * 64, 52) = IIf(dataTable1(0).Item("費用単価1").ToString = 0, "", Right(dataTable1(0).Item("費用単価1").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("費用単価2").ToString) Then
                    ' Same four-box right alignment as 費用単価1, on row 57 (121 in the second copy).
                    .Cells(57 + (ZD - 1) * 64, 43) = IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 4, Left(dataTable1(0).Item("費用単価2").ToString, 1), "")
                    .Cells(57 + (ZD - 1) * 64, 46) = IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 4, Mid(dataTable1(0).Item("費用単価2").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 3, Left(dataTable1(0).Item("費用単価2").ToString, 1), ""))
                    .Cells(57 + (ZD - 1) * 64, 49) = IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 4, Mid(dataTable1(0).Item("費用単価2").ToString, 3, 1), IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 3, Mid(dataTable1(0).Item("費用単価2").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価2").ToString) = 2, Left(dataTable1(0).Item("費用単価2").ToString, 1), "")))
                    .Cells(57 + (ZD - 1) * 64, 52) = IIf(dataTable1(0).Item("費用単価2").ToString = 0, "", Right(dataTable1(0).Item("費用単価2").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("費用単価3").ToString) Then
                    ' Same layout on row 58 (122).
                    .Cells(58 + (ZD - 1) * 64, 43) = IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 4, Left(dataTable1(0).Item("費用単価3").ToString, 1), "")
                    .Cells(58 + (ZD - 1) * 64, 46) = IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 4, Mid(dataTable1(0).Item("費用単価3").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 3, Left(dataTable1(0).Item("費用単価3").ToString, 1), ""))
                    .Cells(58 + (ZD - 1) * 64, 49) = IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 4, Mid(dataTable1(0).Item("費用単価3").ToString, 3, 1), IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 3, Mid(dataTable1(0).Item("費用単価3").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価3").ToString) = 2, Left(dataTable1(0).Item("費用単価3").ToString, 1), "")))
                    .Cells(58 + (ZD - 1) * 64, 52) = IIf(dataTable1(0).Item("費用単価3").ToString = 0, "", Right(dataTable1(0).Item("費用単価3").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("費用単価4").ToString) Then
                    ' Same layout on row 59 (123).
                    .Cells(59 + (ZD - 1) * 64, 43) = IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 4, Left(dataTable1(0).Item("費用単価4").ToString, 1), "")
                    .Cells(59 + (ZD - 1) * 64, 46) = IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 4, Mid(dataTable1(0).Item("費用単価4").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 3, Left(dataTable1(0).Item("費用単価4").ToString, 1), ""))
                    .Cells(59 + (ZD - 1) * 64, 49) = IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 4, Mid(dataTable1(0).Item("費用単価4").ToString, 3, 1), IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 3, Mid(dataTable1(0).Item("費用単価4").ToString, 2, 1), IIf(Len(dataTable1(0).Item("費用単価4").ToString) = 2, Left(dataTable1(0).Item("費用単価4").ToString, 1), "")))
                    .Cells(59 + (ZD - 1) * 64, 52) = IIf(dataTable1(0).Item("費用単価4").ToString = 0, "", Right(dataTable1(0).Item("費用単価4").ToString, 1))
                End If
            Next
            '負担限度額1から4
            For ZE = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("負担限度額1").ToString) Then
                    ' Uses the same right-aligned four-box scheme as 費用単価, in columns 55, 58, 61
                    ' and 64. For example "380" gives blank, 3, 8, 0. A value of 0 leaves all four
                    ' boxes blank.
                    .Cells(56 + (ZE - 1) * 64, 55) = IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 4, Left(dataTable1(0).Item("負担限度額1").ToString, 1), "")
                    .Cells(56 + (ZE - 1) * 64, 58) = IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 4, Mid(dataTable1(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 3, Left(dataTable1(0).Item("負担限度額1").ToString, 1), ""))
                    .Cells(56 + (ZE - 1) * 64, 61) = IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 4, Mid(dataTable1(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 3, Mid(dataTable1(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額1").ToString) = 2, Left(dataTable1(0).Item("負担限度額1").ToString, 1), "")))
                    .Cells(56 + (ZE - 1) * 64, 64) = IIf(dataTable1(0).Item("負担限度額1").ToString = 0, "", Right(dataTable1(0).Item("負担限度額1").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("負担限度額2").ToString) Then
                    ' Same scheme for the second service line, row 57.
                    .Cells(57 + (ZE - 1) * 64, 55) = IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 4, Left(dataTable1(0).Item("負担限度額2").ToString, 1), "")
                    .Cells(57 + (ZE - 1) * 64, 58) = IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 4, Mid(dataTable1(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 3, Left(dataTable1(0).Item("負担限度額2").ToString, 1), ""))
                    .Cells(57 + (ZE - 1) * 64, 61) = IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 4, Mid(dataTable1(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 3, Mid(dataTable1(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額2").ToString) = 2, Left(dataTable1(0).Item("負担限度額2").ToString, 1), "")))
                    .Cells(57 + (ZE - 1) * 64, 64) = IIf(dataTable1(0).Item("負担限度額2").ToString = 0, "", Right(dataTable1(0).Item("負担限度額2").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("負担限度額3").ToString) Then
                    ' Same scheme for the third service line, row 58.
                    .Cells(58 + (ZE - 1) * 64, 55) = IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 4, Left(dataTable1(0).Item("負担限度額3").ToString, 1), "")
                    .Cells(58 + (ZE - 1) * 64, 58) = IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 4, Mid(dataTable1(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 3, Left(dataTable1(0).Item("負担限度額3").ToString, 1), ""))
                    .Cells(58 + (ZE - 1) * 64, 61) = IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 4, Mid(dataTable1(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 3, Mid(dataTable1(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額3").ToString) = 2, Left(dataTable1(0).Item("負担限度額3").ToString, 1), "")))
                    .Cells(58 + (ZE - 1) * 64, 64) = IIf(dataTable1(0).Item("負担限度額3").ToString = 0, "", Right(dataTable1(0).Item("負担限度額3").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("負担限度額4").ToString) Then
                    ' Same scheme for the fourth service line, row 59.
                    .Cells(59 + (ZE - 1) * 64, 55) = IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 4, Left(dataTable1(0).Item("負担限度額4").ToString, 1), "")
                    .Cells(59 + (ZE - 1) * 64, 58) = IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 4, Mid(dataTable1(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 3, Left(dataTable1(0).Item("負担限度額4").ToString, 1), ""))
                    .Cells(59 + (ZE - 1) * 64, 61) = IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 4, Mid(dataTable1(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 3, Mid(dataTable1(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(dataTable1(0).Item("負担限度額4").ToString) = 2, Left(dataTable1(0).Item("負担限度額4").ToString, 1), "")))
                    .Cells(59 + (ZE - 1) * 64, 64) = IIf(dataTable1(0).Item("負担限度額4").ToString = 0, "", Right(dataTable1(0).Item("負担限度額4").ToString, 1))
                End If
            Next

            '日数1から4
            For ZF = 1 To 2
                If Not IsDBNull(dataTable1(0).Item("日数1").ToString) Then
                    ' Days per service line use two boxes, columns 67 and 70. "12" gives 1 and 2,
                    ' "5" gives blank and 5, and 0 leaves both blank because of the zero test on
                    ' the units box.
                    .Cells(56 + (ZF - 1) * 64, 67) = IIf(Len(dataTable1(0).Item("日数1").ToString) = 2, Left(dataTable1(0).Item("日数1").ToString, 1), "")
                    .Cells(56 + (ZF - 1) * 64, 70) = IIf(dataTable1(0).Item("日数1").ToString = 0, "", Right(dataTable1(0).Item("日数1").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("日数2").ToString) Then
                    ' Same two-box day layout for the second service line.
                    .Cells(57 + (ZF - 1) * 64, 67) = IIf(Len(dataTable1(0).Item("日数2").ToString) = 2, Left(dataTable1(0).Item("日数2").ToString, 1), "")
                    .Cells(57 + (ZF - 1) * 64, 70) = IIf(dataTable1(0).Item("日数2").ToString = 0, "", Right(dataTable1(0).Item("日数2").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("日数3").ToString) Then
                    ' Same two-box day layout for the third service line.
                    .Cells(58 + (ZF - 1) * 64, 67) = IIf(Len(dataTable1(0).Item("日数3").ToString) = 2, Left(dataTable1(0).Item("日数3").ToString, 1), "")
                    .Cells(58 + (ZF - 1) * 64, 70) = IIf(dataTable1(0).Item("日数3").ToString = 0, "", Right(dataTable1(0).Item("日数3").ToString, 1))
                End If
                If Not IsDBNull(dataTable1(0).Item("日数4").ToString) Then
                    ' Same two-box day layout for the fourth service line.
                    .Cells(59 + (ZF - 1) * 64, 67) = IIf(Len(dataTable1(0).Item("日数4").ToString) = 2, Left(dataTable1(0).Item("日数4").ToString, 1), "")
                    .Cells(59 + (ZF - 1) * 64, 70) = IIf(dataTable1(0).Item("日数4").ToString = 0, "", Right(dataTable1(0).Item("日数4").ToString, 1))
                End If
            Next

        End With

        ' With alerts off, SaveAs replaces the existing file without a confirmation prompt. This
        ' matters because the target name is the same file that was opened, since Personal and
        ' MyDocuments are the same folder.
        xlApp.DisplayAlerts = False

        'Excelのバージョンチェック
        If xlApp.Version >= 12 Then
            'Excel2007以降
            xlNewFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
            '保存
            xlApp.ActiveWorkbook.SaveAs(xlNewFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Closes the saved workbook. The cursor is reset only in this branch, so on an Excel
            ' version below 12 it is left as the caller set it.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only when filling completes without an exception. The Finally
        ' turns them off again either way before quitting.
        xlApp.DisplayAlerts = True
        Finally
            ' Alerts are off here so that Quit does not stop on a prompt about unsaved changes.
            ' When the save branch was skipped or an exception interrupted filling, the unsaved
            ' edits are dropped.
            xlApp.DisplayAlerts = False
            ' Quit runs on every path after Excel was created, including a missing workbook file,
            ' a missing database record or a failed cell write.
            xlApp.Quit()
            ' Excel is passed to MRComObject only after Quit, once no workbook or sheet calls
            ' remain.
            MRComObject(xlApp)
        End Try
    End Sub

End Module
