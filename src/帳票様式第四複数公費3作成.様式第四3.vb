' Fills an existing Excel workbook in the user's Documents folder with one row of the 様式第四 table
' from an Access database, then saves it under the same name. The row is chosen by the month and
' 整理番号 entered on 提供サービス_実績フォロー, the workbook is opened in a hidden Excel instance, and only the
' first returned row is read. Each value is written three times, once into each copy of the form
' stacked 64 rows apart on the first sheet, and numbers are split one character per cell. A
' Finally block closes the connection and shuts Excel down for anything that fails inside the Try
' block.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票様式第四複数公費3作成

    ''' <summary>
    ''' Takes no parameters: it reads 氏名, cbo実施年月 and txt整理番号 from 提供サービス_実績フォロー, so those controls
    ''' must hold the intended patient and month before it is called, and the same 氏名 and month text
    ''' name both the file opened and the file saved.
    ''' </summary>
    Public Sub 様式第四3()

        '変数宣言
        Dim cn As OleDbConnection       'データベースコネクション用変数
        Dim da As OleDbDataAdapter      'データアダプタ用変数
        ' Although named like a data set, this is a single DataTable, so ds(0) below is its first
        ' DataRow.
        Dim ds As DataTable          'データセット用変数

        ' A new Excel instance is started on every call, so the workbook opened below is the only
        ' one in it and ActiveWorkbook later refers to that workbook.
        Dim xlApp As Excel.Application = New Excel.Application
        Dim xlBook As Excel.Workbook
        ' The Workbooks collection is kept in its own variable so it can be handed to MRComObject
        ' in the Finally block together with the other wrappers.
        Dim xlBooks As Excel.Workbooks = xlApp.Workbooks

        Dim ファイル名 As String

        ファイル名 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" &
                    提供サービス_実績フォロー.氏名.Text & "_" &
                    提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

        ' The workbook is opened for writing from Documents. Its name is built from the
        ' patient name and the month text, so that file must already exist for this pair, or Open
        ' fails.
        xlBook = xlBooks.Open(ファイル名, , False)

        Dim xlSheets As Excel.Sheets = xlBook.Worksheets
        ' Only the first worksheet is filled; all three copies of the form live on it.
        Dim xlSheet1 As Excel.Worksheet = xlSheets.Item(1)
        Try


        ''非表示で実行
        xlApp.Visible = False

        xlApp.Visible = False

        'データベースへの接続
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースをオープン
        cn.Open()

        ' OleDb binds ? placeholders by position, not by the names given to AddWithValue, so the
        ' two parameters below must stay in the same order as 実施年月 and 整理番号 in the WHERE clause.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the 整理番号 text into a Double, keeping leading digits and turning text with no
        ' leading digits into 0, which is then the value sent to the query.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'データセットの生成
        ds = New System.Data.DataTable()

        '各行表示
        da.Fill(ds)

        ' Every block below reads ds(0), the first row only; if the query returns no rows this
        ' indexing throws, nothing is saved, and control goes to Finally. ToString on a DBNull
        ' column yields an empty string, so a null field reaches the sheet as empty text, and Mid,
        ' Left and Right on it also give empty strings.
        With xlSheet1
            Dim i, h As Integer
            ' The form is repeated three times, 64 rows apart: for i = 1, 2, 3 the target row is
            ' 33, 97 and 161. Every loop below uses the same (n - 1) * 64 offset, so the three
            ' copies always get identical values.
            For i = 1 To 3
                .Cells(33 + (i - 1) * 64, 23) = IIf(IsDBNull(ds(0).Item("緊急時傷病名1").ToString), "", ds(0).Item("緊急時傷病名1").ToString) '緊急時傷病名1  //
            Next
            For h = 1 To 3
                .Cells(34 + (h - 1) * 64, 23) = IIf(IsDBNull(ds(0).Item("緊急時傷病名2").ToString), "", ds(0).Item("緊急時傷病名2").ToString) '緊急時傷病名2  //
            Next
            For h = 1 To 3
                .Cells(35 + (h - 1) * 64, 23) = IIf(IsDBNull(ds(0).Item("緊急時傷病名3").ToString), "", ds(0).Item("緊急時傷病名3").ToString) '緊急時傷病名3  //
            Next


            Dim k, l, m As Integer
            Dim v As Boolean

            ' Each 緊急治療開始年月日 value is split by character position: characters 2 and 3 go to
            ' columns 100 and 105, 5 and 6 to 115 and 120, 8 to 130, and the last character to
            ' 135, while characters 1, 4 and 7 are not written. A nine-character value such as
            ' A12.34.56 yields 1, 2, 3, 4, 5, 6 in that order.
            For k = 1 To 3
                v = Not (IsDBNull(ds(0).Item("緊急治療開始年月日1").ToString))
                If v Then
                    .Cells(33 + (k - 1) * 64, 100) = Mid(ds(0).Item("緊急治療開始年月日1").ToString, 2, 1) '緊急治療開始年月日1  //
                    .Cells(33 + (k - 1) * 64, 105) = Mid(ds(0).Item("緊急治療開始年月日1").ToString, 3, 1) '緊急治療開始年月日1  //
                    .Cells(33 + (k - 1) * 64, 115) = Mid(ds(0).Item("緊急治療開始年月日1").ToString, 5, 1) '緊急治療開始年月日1  
                    .Cells(33 + (k - 1) * 64, 120) = Mid(ds(0).Item("緊急治療開始年月日1").ToString, 6, 1) '緊急治療開始年月日1  //
                    .Cells(33 + (k - 1) * 64, 130) = Mid(ds(0).Item("緊急治療開始年月日1").ToString, 8, 1) '緊急治療開始年月日1  
                    .Cells(33 + (k - 1) * 64, 135) = Right(ds(0).Item("緊急治療開始年月日1").ToString, 1) '緊急治療開始年月日1  
                End If
            Next
            ' Same character split as above for the second date, one row lower (34, 98, 162).
            For l = 1 To 3
                v = Not (IsDBNull(ds(0).Item("緊急治療開始年月日2").ToString))
                If v Then
                    .Cells(34 + (l - 1) * 64, 100) = Mid(ds(0).Item("緊急治療開始年月日2").ToString, 2, 1) '緊急治療開始年月日2  //
                    .Cells(34 + (l - 1) * 64, 105) = Mid(ds(0).Item("緊急治療開始年月日2").ToString, 3, 1) '緊急治療開始年月日2  //
                    .Cells(34 + (l - 1) * 64, 115) = Mid(ds(0).Item("緊急治療開始年月日2").ToString, 5, 1) '緊急治療開始年月日2  
                    .Cells(34 + (l - 1) * 64, 120) = Mid(ds(0).Item("緊急治療開始年月日2").ToString, 6, 1) '緊急治療開始年月日2  
                    .Cells(34 + (l - 1) * 64, 130) = Mid(ds(0).Item("緊急治療開始年月日2").ToString, 8, 1) '緊急治療開始年月日2  
                    .Cells(34 + (l - 1) * 64, 135) = Right(ds(0).Item("緊急治療開始年月日2").ToString, 1) '緊急治療開始年月日2  

                End If
            Next
            ' Same split for the third date, rows 35, 99 and 163.
            For l = 1 To 3
                v = Not (IsDBNull(ds(0).Item("緊急治療開始年月日3").ToString))
                If v Then
                    .Cells(35 + (l - 1) * 64, 100) = Mid(ds(0).Item("緊急治療開始年月日3").ToString, 2, 1) '緊急治療開始年月日3  //
                    .Cells(35 + (l - 1) * 64, 105) = Mid(ds(0).Item("緊急治療開始年月日3").ToString, 3, 1) '緊急治療開始年月日3  //
                    .Cells(35 + (l - 1) * 64, 115) = Mid(ds(0).Item("緊急治療開始年月日3").ToString, 5, 1) '緊急治療開始年月日3  
                    .Cells(35 + (l - 1) * 64, 120) = Mid(ds(0).Item("緊急治療開始年月日3").ToString, 6, 1) '緊急治療開始年月日3  //
                    .Cells(35 + (l - 1) * 64, 130) = Mid(ds(0).Item("緊急治療開始年月日3").ToString, 8, 1) '緊急治療開始年月日3  
                    .Cells(35 + (l - 1) * 64, 135) = Right(ds(0).Item("緊急治療開始年月日3").ToString, 1) '緊急治療開始年月日3  

                End If
            Next

            For m = 1 To 3
                ' The total goes to column 36 and the single amount to column 54, both on row 36
                ' of each copy.
                v = Not (IsDBNull(ds(0).Item("緊急時治療管理単位数計").ToString))  '  //  緊急時治療管理単位数計  
                If v Then
                    .Cells(36 + (m - 1) * 64, 36) = ds(0).Item("緊急時治療管理単位数計").ToString
                End If
            Next
            For n = 1 To 3
                v = Not (IsDBNull(ds(0).Item("緊急時治療管理単位数").ToString))    '緊急時治療管理単位数
                If v Then
                    .Cells(36 + (n - 1) * 64, 54) = ds(0).Item("緊急時治療管理単位数").ToString
                End If
            Next
            For o = 1 To 3
                v = Not (IsDBNull(ds(0).Item("緊急時治療管理日").ToString))    '緊急時治療管理日
                If v Then
                    ' A two-character day puts its first digit in column 72; any other length
                    ' leaves column 72 blank. The last character always goes to column 76, so 15
                    ' becomes 1 and 5, and 7 becomes blank and 7.
                    .Cells(36 + (o - 1) * 64, 72) = IIf(Len(ds(0).Item("緊急時治療管理日").ToString) = 2, Left(ds(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + (o - 1) * 64, 76) = Right(ds(0).Item("緊急時治療管理日").ToString, 1)

                End If
            Next
            ' Rows 37 to 41 of each copy hold the five treatment amounts, one per row, all in
            ' column 36.
            For p = 1 To 3
                v = Not (IsDBNull(ds(0).Item("リハビリテーション").ToString))
                If v Then
                    .Cells(37 + (p - 1) * 64, 36) = ds(0).Item("リハビリテーション").ToString
                End If
            Next
            For q = 1 To 3
                v = Not (IsDBNull(ds(0).Item("処置").ToString))
                If v Then
                    .Cells(38 + (q - 1) * 64, 36) = ds(0).Item("処置").ToString
                End If
            Next
            For r = 1 To 3
                v = Not (IsDBNull(ds(0).Item("手術").ToString))
                If v Then
                    .Cells(39 + (r - 1) * 64, 36) = ds(0).Item("手術").ToString
                End If
            Next
            For s = 1 To 3
                v = Not (IsDBNull(ds(0).Item("麻酔").ToString))
                If v Then
                    .Cells(40 + (s - 1) * 64, 36) = ds(0).Item("麻酔").ToString
                End If
            Next
            For s = 1 To 3
                v = Not (IsDBNull(ds(0).Item("放射線治療").ToString))
                If v Then
                    .Cells(41 + (s - 1) * 64, 36) = ds(0).Item("放射線治療").ToString
                End If
            Next

            For t = 1 To 3
                v = Not (IsDBNull(ds(0).Item("合計").ToString))
                If v Then
                    ' The 合計 cell is not copied from the 合計 column but recomputed as the sum of
                    ' the five treatment columns, each passed through Val so empty or non-numeric
                    ' text counts as 0. For example 10, 20, empty, empty and 5 give 35 on row 42.
                    .Cells(42 + (t - 1) * 64, 36) = _
                        IIf(IsDBNull(ds(0).Item("リハビリテーション").ToString), 0, Val(ds(0).Item("リハビリテーション").ToString)) + _
                        IIf(IsDBNull(ds(0).Item("処置").ToString), 0, Val(ds(0).Item("処置").ToString)) + _
                        IIf(IsDBNull(ds(0).Item("手術").ToString), 0, Val(ds(0).Item("手術").ToString)) + _
                        IIf(IsDBNull(ds(0).Item("麻酔").ToString), 0, Val(ds(0).Item("麻酔").ToString)) + _
                        IIf(IsDBNull(ds(0).Item("放射線治療").ToString), 0, Val(ds(0).Item("放射線治療").ToString))
                End If
            Next

            Dim u As Integer
            For u = 1 To 3
                v = Not (IsDBNull(ds(0).Item("往診日数").ToString))
                If v Then
                    ' 往診日数 uses the same two-digit rule as the day above: tens digit in column 19
                    ' only when the text is two characters, last character in column 23, on row
                    ' 43.
                    .Cells(43 + (u - 1) * 64, 19) = IIf(Len(ds(0).Item("往診日数").ToString) = 2, Left(ds(0).Item("往診日数").ToString, 1), "")
                    .Cells(43 + (u - 1) * 64, 23) = Right(ds(0).Item("往診日数").ToString, 1)

                End If
            Next
            For u = 1 To 3
                v = Not (IsDBNull(ds(0).Item("往診医療機関名").ToString))
                If v Then
                    ' The visit and outpatient fields share row 43 of each copy; institution names
                    ' go whole into columns 44 and 116.
                    .Cells(43 + (u - 1) * 64, 44) = ds(0).Item("往診医療機関名").ToString
                End If
            Next
            For u = 1 To 3
                v = Not (IsDBNull(ds(0).Item("通院日数").ToString))
                If v Then
                    ' 通院日数 is split the same way into columns 91 and 95.
                    .Cells(43 + (u - 1) * 64, 91) = IIf(Len(ds(0).Item("通院日数").ToString) = 2, Left(ds(0).Item("通院日数").ToString, 1), "")
                    .Cells(43 + (u - 1) * 64, 95) = Right(ds(0).Item("通院日数").ToString, 1)
                End If
            Next
            For u = 1 To 3
                v = Not (IsDBNull(ds(0).Item("通院医療機関名").ToString))
                If v Then
                    .Cells(43 + (u - 1) * 64, 116) = ds(0).Item("通院医療機関名").ToString
                End If
            Next
            For u = 1 To 3
                v = Not (IsDBNull(ds(0).Item("摘要").ToString))
                If v Then
                    ' 摘要 shares row 38 with 処置 but sits in column 54 instead of 36.
                    .Cells(38 + (u - 1) * 64, 54) = ds(0).Item("摘要").ToString
                End If
            Next

            Dim b As Integer
            ' Rows 56 to 59 of each copy are the four service lines, so the service columns
            ' numbered 1 to 4 go to rows 56–59, 120–123 and 184–187.
            For b = 1 To 3
                v = Not (IsDBNull(ds(0).Item("サービス内容1").ToString))
                ' The service text is mapped before writing: a value of five or more characters
                ' ending in 食費 becomes 食費, otherwise a value ending in 室 becomes 居住費, and anything
                ' else is written unchanged. A value ending in 食費 but shorter than five characters
                ' fails the first test and, not ending in 室, is written as it is.
                If v Then .Cells(56 + (b - 1) * 64, 6) = _
                     IIf((Len(ds(0).Item("サービス内容1").ToString) >= 5) And ds(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容1").ToString Like "*室", "居住費", ds(0).Item("サービス内容1").ToString))
                v = Not (IsDBNull(ds(0).Item("サービス内容2").ToString))
                If v Then .Cells(57 + (b - 1) * 64, 6) = _
                    IIf((Len(ds(0).Item("サービス内容2").ToString) >= 5) And ds(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容2").ToString Like "*室", "居住費", ds(0).Item("サービス内容2").ToString))
                v = Not (IsDBNull(ds(0).Item("サービス内容3").ToString))
                If v Then .Cells(58 + (b - 1) * 64, 6) = _
                    IIf((Len(ds(0).Item("サービス内容3").ToString) >= 5) And ds(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容3").ToString Like "*室", "居住費", ds(0).Item("サービス内容3").ToString))
                v = Not (IsDBNull(ds(0).Item("サービス内容4").ToString))
                If v Then .Cells(59 + (b - 1) * 64, 6) = _
                    IIf((Len(ds(0).Item("サービス内容4").ToString) >= 5) And ds(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容4").ToString Like "*室", "居住費", ds(0).Item("サービス内容4").ToString))


            Next
            Dim c As Integer
            ' Each service code is written one character per cell across columns 25, 28, 31, 34,
            ' 37 and 40: characters 1 to 5 come from the front and the last cell takes the final
            ' character, so a six-character code 123456 fills the six cells in order.
            For c = 1 To 3
                v = Not (IsDBNull(ds(0).Item("サービスコード1").ToString))
                If v Then
                    .Cells(56 + (c - 1) * 64, 25) = Left(ds(0).Item("サービスコード1").ToString, 1)
                    .Cells(56 + (c - 1) * 64, 28) = Mid(ds(0).Item("サービスコード1").ToString, 2, 1)
                    .Cells(56 + (c - 1) * 64, 31) = Mid(ds(0).Item("サービスコード1").ToString, 3, 1)
                    .Cells(56 + (c - 1) * 64, 34) = Mid(ds(0).Item("サービスコード1").ToString, 4, 1)
                    .Cells(56 + (c - 1) * 64, 37) = Mid(ds(0).Item("サービスコード1").ToString, 5, 1)
                    .Cells(56 + (c - 1) * 64, 40) = Right(ds(0).Item("サービスコード1").ToString, 1)
                End If
                v = Not (IsDBNull(ds(0).Item("サービスコード2").ToString))
                If v Then
                    .Cells(57 + (c - 1) * 64, 25) = Left(ds(0).Item("サービスコード2").ToString, 1)
                    .Cells(57 + (c - 1) * 64, 28) = Mid(ds(0).Item("サービスコード2").ToString, 2, 1)
                    .Cells(57 + (c - 1) * 64, 31) = Mid(ds(0).Item("サービスコード2").ToString, 3, 1)
                    .Cells(57 + (c - 1) * 64, 34) = Mid(ds(0).Item("サービスコード2").ToString, 4, 1)
                    .Cells(57 + (c - 1) * 64, 37) = Mid(ds(0).Item("サービスコード2").ToString, 5, 1)
                    .Cells(57 + (c - 1) * 64, 40) = Right(ds(0).Item("サービスコード2").ToString, 1)
                End If

                v = Not (IsDBNull(ds(0).Item("サービスコード3").ToString))
                If v Then
                    .Cells(58 + (c - 1) * 64, 25) = Left(ds(0).Item("サービスコード3").ToString, 1)
                    .Cells(58 + (c - 1) * 64, 28) = Mid(ds(0).Item("サービスコード3").ToString, 2, 1)
                    .Cells(58 + (c - 1) * 64, 31) = Mid(ds(0).Item("サービスコード3").ToString, 3, 1)
                    .Cells(58 + (c - 1) * 64, 34) = Mid(ds(0).Item("サービスコード3").ToString, 4, 1)
                    .Cells(58 + (c - 1) * 64, 37) = Mid(ds(0).Item("サービスコード3").ToString, 5, 1)
                    .Cells(58 + (c - 1) * 64, 40) = Right(ds(0).Item("サービスコード3").ToString, 1)
                End If

                v = Not (IsDBNull(ds(0).Item("サービスコード4").ToString))
                If v Then
                    .Cells(59 + (c - 1) * 64, 25) = Left(ds(0).Item("サービスコード4").ToString, 1)
                    .Cells(59 + (c - 1) * 64, 28) = Mid(ds(0).Item("サービスコード4").ToString, 2, 1)
                    .Cells(59 + (c - 1) * 64, 31) = Mid(ds(0).Item("サービスコード4").ToString, 3, 1)
                    .Cells(59 + (c - 1) * 64, 34) = Mid(ds(0).Item("サービスコード4").ToString, 4, 1)
                    .Cells(59 + (c - 1) * 64, 37) = Mid(ds(0).Item("サービスコード4").ToString, 5, 1)
                    .Cells(59 + (c - 1) * 64, 40) = Right(ds(0).Item("サービスコード4").ToString, 1)
                End If
            Next

            Dim f As Integer
            ' The unit price is right-aligned over columns 43, 46, 49 and 52, each holding one
            ' digit, with unused leading cells left blank.
            For f = 1 To 3
                v = Not (IsDBNull(ds(0).Item("費用単価1").ToString))
                If v Then
                    ' Column 43 gets a digit only when the text is exactly four characters long.
                    .Cells(56 + (f - 1) * 64, 43) = IIf(Len(ds(0).Item("費用単価1").ToString) = 4, Left(ds(0).Item("費用単価1").ToString, 1), "")
                    ' Column 46 takes the second character of a four-character value or the first
                    ' of a three-character one.
                    .Cells(56 + (f - 1) * 64, 46) = IIf(Len(ds(0).Item("費用単価1").ToString) = 4, Mid(ds(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価1").ToString) = 3, Left(ds(0).Item("費用単価1").ToString, 1), ""))
                    ' Column 49 takes the third, second or first character for lengths four, three
                    ' or two, so 850 fills the four cells as blank, 8, 5, 0.
                    .Cells(56 + (f - 1) * 64, 49) = IIf(Len(ds(0).Item("費用単価1").ToString) = 4, Mid(ds(0).Item("費用単価1").ToString, 3, 1), IIf(Len(ds(0).Item("費用単価1").ToString) = 3, Mid(ds(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価1").ToString) = 2, Left(ds(0).Item("費用単価1").ToString, 1), "")))
                    ' The last cell is blanked when Val of the text is 0, so a price of 0 or empty
                    ' text leaves all four cells empty. A value longer than four characters fails
                    ' every length test and shows only its final digit in column 52.
                    .Cells(56 + (f - 1) * 64, 52) = IIf(Val(ds(0).Item("費用単価1").ToString) = 0, "", Right(ds(0).Item("費用単価1").ToString, 1))
                End If

                v = Not (IsDBNull(ds(0).Item("費用単価2").ToString))
                If v Then
                    .Cells(57 + (f - 1) * 64, 43) = IIf(Len(ds(0).Item("費用単価2").ToString) = 4, Left(ds(0).Item("費用単価2").ToString, 1), "")
                    .Cells(57 + (f - 1) * 64, 46) = IIf(Len(ds(0).Item("費用単価2").ToString) = 4, Mid(ds(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価2").ToString) = 3, Left(ds(0).Item("費用単価2").ToString, 1), ""))
                    .Cells(57 + (f - 1) * 64, 49) = IIf(Len(ds(0).Item("費用単価2").ToString) = 4, Mid(ds(0).Item("費用単価2").ToString, 3, 1), IIf(Len(ds(0).Item("費用単価2").ToString) = 3, Mid(ds(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価2").ToString) = 2, Left(ds(0).Item("費用単価2").ToString, 1), "")))
                    .Cells(57 + (f - 1) * 64, 52) = IIf(Val(ds(0).Item("費用単価2").ToString) = 0, "", Right(ds(0).Item("費用単価2").ToString, 1))
                End If


                v = Not (IsDBNull(ds(0).Item("費用単価3").ToString))
                If v Then
                    .Cells(58 + (f - 1) * 64, 43) = IIf(Len(ds(0).Item("費用単価3").ToString) = 4, Left(ds(0).Item("費用単価3").ToString, 1), "")
                    .Cells(58 + (f - 1) * 64, 46) = IIf(Len(ds(0).Item("費用単価3").ToString) = 4, Mid(ds(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価3").ToString) = 3, Left(ds(0).Item("費用単価3").ToString, 1), ""))
                    .Cells(58 + (f - 1) * 64, 49) = IIf(Len(ds(0).Item("費用単価3").ToString) = 4, Mid(ds(0).Item("費用単価3").ToString, 3, 1), IIf(Len(ds(0).Item("費用単価3").ToString) = 3, Mid(ds(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価3").ToString) = 2, Left(ds(0).Item("費用単価3").ToString, 1), "")))
                    .Cells(58 + (f - 1) * 64, 52) = IIf(Val(ds(0).Item("費用単価3").ToString) = 0, "", Right(ds(0).Item("費用単価3").ToString, 1))
                End If

                v = Not (IsDBNull(ds(0).Item("費用単価4").ToString))
                If v Then
                    .Cells(59 + (f - 1) * 64, 43) = IIf(Len(ds(0).Item("費用単価4").ToString) = 4, Left(ds(0).Item("費用単価4").ToString, 1), "")
                    .Cells(59 + (f - 1) * 64, 46) = IIf(Len(ds(0).Item("費用単価4").ToString) = 4, Mid(ds(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価4").ToString) = 3, Left(ds(0).Item("費用単価4").ToString, 1), ""))
                    .Cells(59 + (f - 1) * 64, 49) = IIf(Len(ds(0).Item("費用単価4").ToString) = 4, Mid(ds(0).Item("費用単価4").ToString, 3, 1), IIf(Len(ds(0).Item("費用単価4").ToString) = 3, Mid(ds(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ds(0).Item("費用単価4").ToString) = 2, Left(ds(0).Item("費用単価4").ToString, 1), "")))
                    .Cells(59 + (f - 1) * 64, 52) = IIf(Val(ds(0).Item("費用単価4").ToString) = 0, "", Right(ds(0).Item("費用単価4").ToString, 1))
                End If

            Next

            ' 負担限度額 uses the same right-aligned four-digit layout as the unit price, in columns
            ' 55, 58, 61 and 64.
            Dim g As Integer
            For g = 1 To 3
                v = Not (IsDBNull(ds(0).Item("負担限度額1").ToString))
                If v Then
                    .Cells(56 + (g - 1) * 64, 55) = IIf(Len(ds(0).Item("負担限度額1").ToString) = 4, Left(ds(0).Item("負担限度額1").ToString, 1), "")
                    .Cells(56 + (g - 1) * 64, 58) = IIf(Len(ds(0).Item("負担限度額1").ToString) = 4, Mid(ds(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額1").ToString) = 3, Left(ds(0).Item("負担限度額1").ToString, 1), ""))
                    .Cells(56 + (g - 1) * 64, 61) = IIf(Len(ds(0).Item("負担限度額1").ToString) = 4, Mid(ds(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(ds(0).Item("負担限度額1").ToString) = 3, Mid(ds(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額1").ToString) = 2, Left(ds(0).Item("負担限度額1").ToString, 1), "")))
                    .Cells(56 + (g - 1) * 64, 64) = IIf(Val(ds(0).Item("負担限度額1").ToString) = 0, "", Right(ds(0).Item("負担限度額1").ToString, 1))
                End If
                v = Not (IsDBNull(ds(0).Item("負担限度額2").ToString))
                If v Then
                    .Cells(57 + (g - 1) * 64, 55) = IIf(Len(ds(0).Item("負担限度額2").ToString) = 4, Left(ds(0).Item("負担限度額2").ToString, 1), "")
                    .Cells(57 + (g - 1) * 64, 58) = IIf(Len(ds(0).Item("負担限度額2").ToString) = 4, Mid(ds(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額2").ToString) = 3, Left(ds(0).Item("負担限度額2").ToString, 1), ""))
                    .Cells(57 + (g - 1) * 64, 61) = IIf(Len(ds(0).Item("負担限度額2").ToString) = 4, Mid(ds(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(ds(0).Item("負担限度額2").ToString) = 3, Mid(ds(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額2").ToString) = 2, Left(ds(0).Item("負担限度額2").ToString, 1), "")))
                    .Cells(57 + (g - 1) * 64, 64) = IIf(Val(ds(0).Item("負担限度額2").ToString) = 0, "", Right(ds(0).Item("負担限度額2").ToString, 1))
                End If

                v = Not (IsDBNull(ds(0).Item("負担限度額3").ToString))
                If v Then
                    .Cells(58 + (g - 1) * 64, 55) = IIf(Len(ds(0).Item("負担限度額3").ToString) = 4, Left(ds(0).Item("負担限度額3").ToString, 1), "")
                    .Cells(58 + (g - 1) * 64, 58) = IIf(Len(ds(0).Item("負担限度額3").ToString) = 4, Mid(ds(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額3").ToString) = 3, Left(ds(0).Item("負担限度額3").ToString, 1), ""))
                    .Cells(58 + (g - 1) * 64, 61) = IIf(Len(ds(0).Item("負担限度額3").ToString) = 4, Mid(ds(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(ds(0).Item("負担限度額3").ToString) = 3, Mid(ds(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額3").ToString) = 2, Left(ds(0).Item("負担限度額3").ToString, 1), "")))
                    .Cells(58 + (g - 1) * 64, 64) = IIf(Val(ds(0).Item("負担限度額3").ToString) = 0, "", Right(ds(0).Item("負担限度額3").ToString, 1))
                End If
                v = Not (IsDBNull(ds(0).Item("負担限度額4").ToString))
                If v Then
                    .Cells(59 + (g - 1) * 64, 55) = IIf(Len(ds(0).Item("負担限度額4").ToString) = 4, Left(ds(0).Item("負担限度額4").ToString, 1), "")
                    .Cells(59 + (g - 1) * 64, 58) = IIf(Len(ds(0).Item("負担限度額4").ToString) = 4, Mid(ds(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額4").ToString) = 3, Left(ds(0).Item("負担限度額4").ToString, 1), ""))
                    .Cells(59 + (g - 1) * 64, 61) = IIf(Len(ds(0).Item("負担限度額4").ToString) = 4, Mid(ds(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(ds(0).Item("負担限度額4").ToString) = 3, Mid(ds(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ds(0).Item("負担限度額4").ToString) = 2, Left(ds(0).Item("負担限度額4").ToString, 1), "")))
                    .Cells(59 + (g - 1) * 64, 64) = IIf(Val(ds(0).Item("負担限度額4").ToString) = 0, "", Right(ds(0).Item("負担限度額4").ToString, 1))
                End If
            Next


            ' 日数 is right-aligned over two cells: column 67 gets the tens digit only for
            ' two-character text, and column 70 gets the last character unless Val gives 0, so 9
            ' becomes blank and 9, and 0 leaves both cells empty.
            Dim a As Integer
            For a = 1 To 3
                v = Not (IsDBNull(ds(0).Item("日数1").ToString))
                If v Then
                    .Cells(56 + (a - 1) * 64, 67) = IIf(Len(ds(0).Item("日数1").ToString) = 2, Left(ds(0).Item("日数1").ToString, 1), "")
                    .Cells(56 + (a - 1) * 64, 70) = IIf(Val(ds(0).Item("日数1").ToString) = 0, "", Right(ds(0).Item("日数1").ToString, 1))
                End If
                v = Not (IsDBNull(ds(0).Item("日数2").ToString))
                If v Then
                    .Cells(57 + (a - 1) * 64, 67) = IIf(Len(ds(0).Item("日数2").ToString) = 2, Left(ds(0).Item("日数2").ToString, 1), "")
                    .Cells(57 + (a - 1) * 64, 70) = IIf(Val(ds(0).Item("日数2").ToString) = 0, "", Right(ds(0).Item("日数2").ToString, 1))
                End If
                v = Not (IsDBNull(ds(0).Item("日数3").ToString))
                If v Then
                    .Cells(58 + (a - 1) * 64, 67) = IIf(Len(ds(0).Item("日数3").ToString) = 2, Left(ds(0).Item("日数3").ToString, 1), "")
                    .Cells(58 + (a - 1) * 64, 70) = IIf(Val(ds(0).Item("日数3").ToString) = 0, "", Right(ds(0).Item("日数3").ToString, 1))
                End If
                v = Not (IsDBNull(ds(0).Item("日数4").ToString))
                If v Then
                    .Cells(59 + (a - 1) * 64, 67) = IIf(Len(ds(0).Item("日数4").ToString) = 2, Left(ds(0).Item("日数4").ToString, 1), "")
                    .Cells(59 + (a - 1) * 64, 70) = IIf(Val(ds(0).Item("日数4").ToString) = 0, "", Right(ds(0).Item("日数4").ToString, 1))
                End If
            Next
        End With
        'ファイルを上書き保存（名前は、上書きする場合は空白でOK）
        xlApp.DisplayAlerts = False


        ' Version is compared as a number; only when Excel reports 12 or higher is the workbook
        ' saved and closed here, otherwise nothing is saved and the Finally block quits Excel with
        ' the changes discarded.
        If xlApp.Version >= 12 Then
            ' The workbook goes back to the user's Documents folder under the name it was opened
            ' from.
            Dim SaveFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" &
                提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            ' Because SaveAs writes to the path the workbook was opened from, turning
            ' DisplayAlerts off above keeps Excel from stopping to ask whether to replace the
            ' existing file.
            xlApp.ActiveWorkbook.SaveAs(SaveFile)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook was just saved by SaveAs, so closing it with SaveChanges:=True causes
            ' no prompt.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If
        ' Alerts are turned back on only on this normal path; the Finally block switches them off
        ' again before Quit so no save prompt can stop the shutdown.
        xlApp.DisplayAlerts = True


        Finally
            ' cn is still Nothing if an exception happens before the connection is created, so the
            ' check keeps the Finally block from throwing over the original error.
            If cn IsNot Nothing Then cn.Close()
            ' The COM wrappers are passed to MRComObject from the innermost object outward: sheet,
            ' sheets collection, workbook, workbooks collection.
            MRComObject(xlSheet1)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            xlApp.DisplayAlerts = False
            ' Quit comes before the application wrapper itself is passed to MRComObject, since the
            ' wrapper is still needed to call Quit.
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub

End Module
