' Fills both copies of the multi-public-expense 様式第九 statement in an existing Excel workbook from
' one database record, then saves the workbook back to the Documents folder. The single Sub takes
' the resident name, month and 整理番号 from the form 提供サービス_実績フォロー and opens the workbook named after
' the name and month. It then loads the matching 様式第九 row through OLE DB and writes each amount
' into its own cells, one digit per cell, with the cells three columns apart. Most values are
' written twice, once for each copy, and the second copy sits 61 rows below the first. The save
' runs only when the Excel version is 12 or later, and the Finally block then quits Excel and
' passes each COM reference to MRComObject.
Option Explicit On
Imports System.Data.OleDb
Imports System.Reflection
Imports excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第九複数公費2作成

    ''' <summary>
    ''' The Sub has no arguments. It reads the 氏名, cbo実施年月 and txt整理番号 controls of 提供サービス_実績フォロー and
    ''' sets that form's progress bar and cursor. The month text is part of the workbook name and is
    ''' also the query parameter, so both uses depend on the same spelling of the month.
    ''' </summary>
    Public Sub 様式第九3()

        Dim cnn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable

        Dim ExcelApp As excel.Application
        Dim BOOK As excel.Workbook
        Dim wbs As excel.Workbooks
        Dim XLSFILE As String
        Dim Sheet1 As excel.Worksheet
        Dim Sheet2 As excel.Sheets
        ' k and j select the copy (1 or 2). Each becomes a row offset of 61 * (copy - 1), so copy
        ' 1 uses the base rows and copy 2 the rows 61 lower. l walks the seven rows that are
        ' cleaned at the end.
        Dim i As Integer, j As Integer, k As Integer, l As Integer, m As Integer
        Dim STRBook As String

        ' excelを開く

        ExcelApp = New excel.Application
        ' The Try has no Catch. A failure while opening, querying or writing still reaches the
        ' caller, but only after Finally has quit Excel. Excel is started before the Try, so if
        ' starting it fails, Finally is never entered.
        Try
        wbs = ExcelApp.Workbooks

        ' The workbook must already exist in Documents, under a name built from the
        ' resident name and month exactly as the form shows them; Open fails otherwise. The
        ' Documents copy below uses the same file name.
        XLSFILE = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

        ' The workbook is opened writable because it is saved back over itself further down. If no
        ' file by that name exists, Open throws and Finally runs while BOOK and Sheet1 are still
        ' Nothing.
        BOOK = wbs.Open(XLSFILE, ReadOnly:=False)


        ' Worksheets returns the Sheets collection. It is kept in its own variable so Finally can
        ' release it separately. Index 1 is the first sheet because Excel collections start at 1,
        ' and every cell below is written to that sheet.
        Sheet2 = BOOK.Worksheets
        Sheet1 = Sheet2(1)

        ' Excel stays hidden for the whole run; the user sees only the saved file.
        ExcelApp.Visible = False
        ExcelApp.Visible = False

        'DataBaseにアクセスする
        cnn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet provider opens the Access .mdb at the fixed path. The connection is needed only
        ' for the single Fill below.
        cnn.Open()

        ' 整理番号 is converted by Val and joined into the SQL text as a number. Val reads only the
        ' leading digits, so "12a" becomes 12, and text with no leading digits becomes 0, which
        ' selects 整理番号 = 0.
        da = New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? " & _
                                  "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' Jet OLE DB parameters are bound by position, so the "?" name given to AddWithValue is
        ' only a placeholder. The month text is bound to the single ? in the WHERE clause.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable()

        da.Fill(dt)
        ' The connection was opened explicitly, so Fill leaves it open and it is closed here. The
        ' fetched rows remain in the DataTable, and every later read uses them with no database
        ' access.
        cnn.Close()

        ' Every value below is read from dt(0), the first row returned, and any further rows are
        ' ignored. If the query returns nothing, the first read fails and control passes to
        ' Finally.
        With Sheet1
            For k = 1 To 2

                ' The 内容 text is mapped before printing. Text of at least five characters ending
                ' in 食費 prints as 食費. Text ending in 室, of any length, prints as 居住費. Anything
                ' else prints unchanged. For example, ユニット型個室 becomes 居住費, and the two-character
                ' 食費 passes both tests and prints as itself.
                If Not IsDBNull(dt(0)("サービス内容1").ToString) Then
                    .Cells(55 + 61 * (k - 1), 6) = IIf(Len(dt(0)("サービス内容1").ToString) >= 5 And dt(0)("サービス内容1").ToString Like "*食費", "食費", _
                                                        IIf(dt(0)("サービス内容1").ToString Like "*室", "居住費", dt(0)("サービス内容1").ToString))

                End If

                ' The second line gets the same 食費/居住費 mapping, on row 56 for copy 1 and row 117
                ' for copy 2.
                If Not IsDBNull(dt(0)("サービス内容2").ToString) Then
                    .Cells(56 + 61 * (k - 1), 6) = IIf(Len(dt(0)("サービス内容2").ToString) >= 5 And dt(0)("サービス内容2").ToString Like "*食費", "食費", _
                                                        IIf(dt(0)("サービス内容2").ToString Like "*室", "居住費", dt(0)("サービス内容2").ToString))

                End If

                ' The service code is written one character per cell in columns 22, 25, 28, 31, 34
                ' and 37, so a code such as 123456 lands as 1, 2, 3, 4, 5, 6. The layout expects
                ' exactly six characters, because the last cell takes Right(…, 1) and the other
                ' five take fixed positions.
                If Not IsDBNull(dt(0)("サービスコード1").ToString) Then
                    .Cells(55 + 61 * (k - 1), 22) = Left(dt(0)("サービスコード1").ToString, 1)
                    .Cells(55 + 61 * (k - 1), 25) = Mid(dt(0)("サービスコード1").ToString, 2, 1)
                    .Cells(55 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード1").ToString, 3, 1)
                    .Cells(55 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード1").ToString, 4, 1)
                    .Cells(55 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード1").ToString, 5, 1)
                    .Cells(55 + 61 * (k - 1), 37) = Right(dt(0)("サービスコード1").ToString, 1)
                End If

                ' The second line's service code uses the same six columns on row 56 (117 in copy
                ' 2).
                If Not IsDBNull(dt(0)("サービスコード2").ToString) Then

                    .Cells(56 + 61 * (k - 1), 22) = Left(dt(0)("サービスコード2").ToString, 1)
                    .Cells(56 + 61 * (k - 1), 25) = Mid(dt(0)("サービスコード2").ToString, 2, 1)
                    .Cells(56 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード2").ToString, 3, 1)
                    .Cells(56 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード2").ToString, 4, 1)
                    .Cells(56 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード2").ToString, 5, 1)
                    .Cells(56 + 61 * (k - 1), 37) = Right(dt(0)("サービスコード2").ToString, 1)
                End If

                ' The unit price is right-aligned into four digit cells, columns 40, 43, 46 and
                ' 49, and each cell's character is chosen from the length of the text. For 850
                ' (length 3), column 40 is empty, 43 gets 8, 46 gets 5 and 49 gets 0. A value
                ' longer than four digits leaves the first three cells empty and shows only its
                ' last digit.
                If Not IsDBNull(dt(0)("費用単価1")) Then

                    ' The thousands cell is filled only when the value has four digits; for 1200
                    ' it gets 1, and it is empty for anything shorter.
                    .Cells(55 + 61 * (k - 1), 40) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Left(dt(0)("費用単価1").ToString, 1), "")

                    ' The hundreds cell takes the second character of a four-digit value or the
                    ' first of a three-digit value. For 1200 it gets 2, for 850 it gets 8, and for
                    ' 45 it stays empty.
                    .Cells(55 + 61 * (k - 1), 43) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価1").ToString) = 3, Left(dt(0)("費用単価1").ToString, 1), ""))

                    ' The tens cell is reached by lengths 4, 3 and 2. For 45 it gets 4, while
                    ' columns 40 and 43 stay empty.
                    .Cells(55 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("費用単価1").ToString) = 3, Mid(dt(0)("費用単価1").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("費用単価1").ToString) = 2, Left(dt(0)("費用単価1").ToString, 1), "")))

                    ' The ones cell compares the text with 0 as a number. A stored 0 therefore
                    ' leaves the whole four-cell field blank instead of printing a lone 0. Every
                    ' non-zero value prints its last digit here.
                    .Cells(55 + 61 * (k - 1), 49) = IIf(dt(0)("費用単価1").ToString = 0, "", Right(dt(0)("費用単価1").ToString, 1))
                End If

                ' The second line's unit price fills the same four columns on row 56 (117 in copy
                ' 2), using the same length rules.
                If Not IsDBNull(dt(0)("費用単価2")) Then

                    .Cells(56 + 61 * (k - 1), 40) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Left(dt(0)("費用単価2").ToString, 1), "")

                    .Cells(56 + 61 * (k - 1), 43) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価2").ToString) = 3, Left(dt(0)("費用単価2").ToString, 1), ""))

                    .Cells(56 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("費用単価2").ToString) = 3, Mid(dt(0)("費用単価2").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("費用単価2").ToString) = 2, Left(dt(0)("費用単価2").ToString, 1), "")))

                    .Cells(56 + 61 * (k - 1), 49) = IIf(dt(0)("費用単価2").ToString = 0, "", Right(dt(0)("費用単価2").ToString, 1))
                End If

                ' 負担限度額 uses the same four-digit right-alignment in columns 52, 55, 58 and 61. For
                ' 390, column 52 stays empty and the others get 3, 9 and 0.
                If Not IsDBNull(dt(0)("負担限度額1")) Then

                    .Cells(55 + 61 * (k - 1), 52) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Left(dt(0)("負担限度額1").ToString, 1), "")

                    .Cells(55 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額1").ToString) = 3, Left(dt(0)("負担限度額1").ToString, 1), ""))

                    .Cells(55 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("負担限度額1").ToString) = 3, Mid(dt(0)("負担限度額1").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("負担限度額1").ToString) = 2, Left(dt(0)("負担限度額1").ToString, 1), "")))

                    .Cells(55 + 61 * (k - 1), 61) = IIf(dt(0)("負担限度額1").ToString = 0, "", Right(dt(0)("負担限度額1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("負担限度額2")) Then
                    .Cells(56 + 61 * (k - 1), 52) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Left(dt(0)("負担限度額2").ToString, 1), "")
                    .Cells(56 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額2").ToString) = 3, Left(dt(0)("負担限度額2").ToString, 1), ""))

                    .Cells(56 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("負担限度額2").ToString) = 3, Mid(dt(0)("負担限度額2").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("負担限度額2").ToString) = 2, Left(dt(0)("負担限度額2").ToString, 1), "")))
                    .Cells(56 + 61 * (k - 1), 61) = IIf(dt(0)("負担限度額2").ToString = 0, "", Right(dt(0)("負担限度額2").ToString, 1))
                End If

                ' 日数 is a two-digit field in columns 64 and 67. 31 prints as 3 and 1, 5 prints as
                ' an empty tens cell and 5, and 0 leaves both cells blank.
                If Not IsDBNull(dt(0)("日数1")) Then
                    .Cells(55 + 61 * (k - 1), 64) = IIf(Len(dt(0)("日数1").ToString) = 2, Left(dt(0)("日数1").ToString, 1), "")

                    ' The ones cell is blanked only when the value equals 0; 10 still prints 1 and
                    ' 0.
                    .Cells(55 + 61 * (k - 1), 67) = IIf(dt(0)("日数1").ToString = 0, "", Right(dt(0)("日数1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("日数2")) Then
                    .Cells(56 + 61 * (k - 1), 64) = IIf(Len(dt(0)("日数2").ToString) = 2, Left(dt(0)("日数2").ToString, 1), "")
                    .Cells(56 + 61 * (k - 1), 67) = IIf(dt(0)("日数2").ToString = 0, "", Right(dt(0)("日数2").ToString, 1))
                End If

                ' 費用額 has six digit cells, columns 70 to 85, filled by the same length test
                ' extended to six digits. 12345 leaves column 70 empty and puts 1, 2, 3, 4 and 5
                ' in columns 73 to 85. Each deeper IIf handles one length shorter, so a cell stays
                ' empty when the number is too short to reach it.
                If Not IsDBNull(dt(0)("費用額1")) Then
                    .Cells(55 + 61 * (k - 1), 70) = IIf(Len(dt(0)("費用額1").ToString) = 6, Left(dt(0)("費用額1").ToString, 1), "")

                    .Cells(55 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用額1").ToString) = 5, Left(dt(0)("費用額1").ToString, 1), ""))

                    .Cells(55 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("費用額1").ToString) = 4, Left(dt(0)("費用額1").ToString, 1), "")))

                    .Cells(55 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("費用額1").ToString) = 3, Left(dt(0)("費用額1").ToString, 1), ""))))

                    ' The tens cell of 費用額 is reached by lengths 6 down to 2. For 75 it gets 7,
                    ' and column 85 gets 5.
                    .Cells(55 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 4, 1), _
                                                                   IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 3, 1), _
                                                                       IIf(Len(dt(0)("費用額1").ToString) = 3, Mid(dt(0)("費用額1").ToString, 2, 1), _
                                                                           IIf(Len(dt(0)("費用額1").ToString) = 2, Left(dt(0)("費用額1").ToString, 1), "")))))

                    ' A 費用額 of 0 is length 1, so the five earlier cells are already empty, and
                    ' this numeric test blanks the ones cell as well.
                    .Cells(55 + 61 * (k - 1), 85) = IIf(dt(0)("費用額1").ToString = 0, "", Right(dt(0)("費用額1").ToString, 1))
                End If

                ' The second line's 費用額 fills columns 70 to 85 on row 56 (117 in copy 2), using
                ' the same length rules.
                If Not IsDBNull(dt(0)("費用額2")) Then
                    .Cells(56 + 61 * (k - 1), 70) = IIf(Len(dt(0)("費用額2").ToString) = 6, Left(dt(0)("費用額2").ToString, 1), "")

                    .Cells(56 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用額2").ToString) = 5, Left(dt(0)("費用額2").ToString, 1), ""))

                    .Cells(56 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("費用額2").ToString) = 4, Left(dt(0)("費用額2").ToString, 1), "")))

                    .Cells(56 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("費用額2").ToString) = 3, Left(dt(0)("費用額2").ToString, 1), ""))))

                    .Cells(56 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 4, 1), _
                                                                   IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 3, 1), _
                                                                       IIf(Len(dt(0)("費用額2").ToString) = 3, Mid(dt(0)("費用額2").ToString, 2, 1), _
                                                                           IIf(Len(dt(0)("費用額2").ToString) = 2, Left(dt(0)("費用額2").ToString, 1), "")))))

                    .Cells(56 + 61 * (k - 1), 85) = IIf(dt(0)("費用額2").ToString = 0, "", Right(dt(0)("費用額2").ToString, 1))
                End If

                ' This step runs after both digit passes and overrides them. When the text of 費用額1
                ' starts with 0, all six cells of that line are blanked, whatever the length. The
                ' first character is compared with 0 as a number, so for whole numbers written
                ' without leading zeros this happens only for 0 itself.
                If Not IsDBNull(dt(0)("費用額1")) AndAlso Left(dt(0)("費用額1").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (k - 1), 70) = ""
                    .Cells(55 + 61 * (k - 1), 73) = ""
                    .Cells(55 + 61 * (k - 1), 76) = ""
                    .Cells(55 + 61 * (k - 1), 79) = ""
                    .Cells(55 + 61 * (k - 1), 82) = ""
                    .Cells(55 + 61 * (k - 1), 85) = ""
                End If

                If Not IsDBNull(dt(0)("費用額2")) AndAlso Left(dt(0)("費用額2").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (k - 1), 70) = ""
                    .Cells(56 + 61 * (k - 1), 73) = ""
                    .Cells(56 + 61 * (k - 1), 76) = ""
                    .Cells(56 + 61 * (k - 1), 79) = ""
                    .Cells(56 + 61 * (k - 1), 82) = ""
                    .Cells(56 + 61 * (k - 1), 85) = ""
                End If


                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70

                ' The progress bar is set to 70 on each pass before the insurance columns. 保険分
                ' then fills columns 88 to 103 as six right-aligned digits, so 9000 leaves columns
                ' 88 and 91 empty and puts 9, 0, 0, 0 in columns 94 to 103.
                If Not IsDBNull(dt(0)("保険分1")) Then
                    .Cells(55 + 61 * (k - 1), 88) = IIf(Len(dt(0)("保険分1").ToString) = 6, Left(dt(0)("保険分1").ToString, 1), "")

                    .Cells(55 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("保険分1").ToString) = 5, Left(dt(0)("保険分1").ToString, 1), ""))

                    .Cells(55 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("保険分1").ToString) = 4, Left(dt(0)("保険分1").ToString, 1), "")))

                    .Cells(55 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("保険分1").ToString) = 3, Left(dt(0)("保険分1").ToString, 1), ""))))

                    .Cells(55 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 4, 1), _
                                                                   IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 3, 1), _
                                                                       IIf(Len(dt(0)("保険分1").ToString) = 3, Mid(dt(0)("保険分1").ToString, 2, 1), _
                                                                           IIf(Len(dt(0)("保険分1").ToString) = 2, Left(dt(0)("保険分1").ToString, 1), "")))))

                    ' The numeric zero test blanks the 保険分 ones cell when the value is 0.
                    .Cells(55 + 61 * (k - 1), 103) = IIf(dt(0)("保険分1").ToString = 0, "", Right(dt(0)("保険分1").ToString, 1))
                End If
                ' The second line's 保険分 uses columns 88 to 103 on row 56 (117 in copy 2).
                If Not IsDBNull(dt(0)("保険分2")) Then
                    .Cells(56 + 61 * (k - 1), 88) = IIf(Len(dt(0)("保険分2").ToString) = 6, Left(dt(0)("保険分2").ToString, 1), "")
                    .Cells(56 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("保険分2").ToString) = 5, Left(dt(0)("保険分2").ToString, 1), ""))

                    .Cells(56 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("保険分2").ToString) = 4, Left(dt(0)("保険分2").ToString, 1), "")))

                    .Cells(56 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("保険分2").ToString) = 3, Left(dt(0)("保険分2").ToString, 1), ""))))

                    .Cells(56 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 4, 1), _
                                                                   IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 3, 1), _
                                                                       IIf(Len(dt(0)("保険分2").ToString) = 3, Mid(dt(0)("保険分2").ToString, 2, 1), _
                                                                           IIf(Len(dt(0)("保険分2").ToString) = 2, Left(dt(0)("保険分2").ToString, 1), "")))))

                    .Cells(56 + 61 * (k - 1), 103) = IIf(dt(0)("保険分2").ToString = 0, "", Right(dt(0)("保険分2").ToString, 1))
                End If

                ' As with 費用額, a leading 0 in 保険分 blanks all six of its cells after the digit
                ' pass, and each line is checked separately.
                If Not IsDBNull(dt(0)("保険分1")) AndAlso Left(dt(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (k - 1), 88) = ""
                    .Cells(55 + 61 * (k - 1), 91) = ""
                    .Cells(55 + 61 * (k - 1), 94) = ""
                    .Cells(55 + 61 * (k - 1), 97) = ""
                    .Cells(55 + 61 * (k - 1), 100) = ""
                    .Cells(55 + 61 * (k - 1), 103) = ""
                End If

                If Not IsDBNull(dt(0)("保険分2")) AndAlso Left(dt(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (k - 1), 88) = ""
                    .Cells(56 + 61 * (k - 1), 91) = ""
                    .Cells(56 + 61 * (k - 1), 94) = ""
                    .Cells(56 + 61 * (k - 1), 97) = ""
                    .Cells(56 + 61 * (k - 1), 100) = ""
                    .Cells(56 + 61 * (k - 1), 103) = ""
                End If

                ' 公費日数 repeats the two-digit 日数 layout in columns 106 and 109. Unlike the blocks
                ' above, this field and the remaining detail fields are written with no DBNull
                ' check, so the record is expected to hold values in them.
                .Cells(55 + 61 * (k - 1), 106) = IIf(Len(dt(0)("公費日数1").ToString) = 2, Left(dt(0)("公費日数1").ToString, 1), "")
                ' The ones cell of 公費日数 goes blank for 0, so a line with no public-expense days
                ' shows both cells empty.
                .Cells(55 + 61 * (k - 1), 109) = IIf(dt(0)("公費日数1").ToString = 0, "", Right(dt(0)("公費日数1").ToString, 1))
                .Cells(56 + 61 * (k - 1), 106) = IIf(Len(dt(0)("公費日数2").ToString) = 2, Left(dt(0)("公費日数2").ToString, 1), "")
                .Cells(56 + 61 * (k - 1), 109) = IIf(dt(0)("公費日数2").ToString = 0, "", Right(dt(0)("公費日数2").ToString, 1))

                ' 2014.6.9
                .Cells(55 + 61 * (k - 1), 112) = IIf(Len(dt(0)("公費分1").ToString) = 6, Left(dt(0)("公費分1").ToString, 1), "")

                ' 公費分 takes six cells, columns 112 to 127, by the same length rule. 4800 leaves
                ' columns 112 and 115 empty and puts 4, 8, 0, 0 in columns 118 to 127.
                .Cells(55 + 61 * (k - 1), 115) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 2, 1), _
                                                       IIf(Len(dt(0)("公費分1").ToString) = 5, Left(dt(0)("公費分1").ToString, 1), ""))

                .Cells(55 + 61 * (k - 1), 118) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 3, 1), _
                                                    IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("公費分1").ToString) = 4, Left(dt(0)("公費分1").ToString, 1), "")))

                .Cells(55 + 61 * (k - 1), 121) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("公費分1").ToString) = 4, Mid(dt(0)("公費分1").ToString, 2, 1), _
                                                                   IIf(Len(dt(0)("公費分1").ToString) = 3, Left(dt(0)("公費分1").ToString, 1), ""))))

                .Cells(55 + 61 * (k - 1), 124) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("公費分1").ToString) = 4, Mid(dt(0)("公費分1").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("公費分1").ToString) = 3, Mid(dt(0)("公費分1").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("公費分1").ToString) = 2, Left(dt(0)("公費分1").ToString, 1), "")))))

                ' There is no leading-zero pass for 公費分, yet a 0 still prints blank. Every other
                ' cell needs a longer text, and this numeric test empties the ones cell.
                .Cells(55 + 61 * (k - 1), 127) = IIf(dt(0)("公費分1").ToString = 0, "", Right(dt(0)("公費分1").ToString, 1))

                ' The second line's 公費分 uses columns 112 to 127 on row 56 (117 in copy 2).
                .Cells(56 + 61 * (k - 1), 112) = IIf(Len(dt(0)("公費分2").ToString) = 6, Left(dt(0)("公費分2").ToString, 1), "")
                .Cells(56 + 61 * (k - 1), 115) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 2, 1), _
                                                       IIf(Len(dt(0)("公費分2").ToString) = 5, Left(dt(0)("公費分2").ToString, 1), ""))

                .Cells(56 + 61 * (k - 1), 118) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("公費分2").ToString) = 4, Left(dt(0)("公費分2").ToString, 1), "")))

                .Cells(56 + 61 * (k - 1), 121) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 4, 1), _
                                                            IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 3, 1), _
                                                                IIf(Len(dt(0)("公費分2").ToString) = 4, Mid(dt(0)("公費分2").ToString, 2, 1), _
                                                                    IIf(Len(dt(0)("公費分2").ToString) = 3, Left(dt(0)("公費分2").ToString, 1), ""))))

                .Cells(56 + 61 * (k - 1), 124) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("公費分2").ToString) = 4, Mid(dt(0)("公費分2").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("公費分2").ToString) = 3, Mid(dt(0)("公費分2").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("公費分2").ToString) = 2, Left(dt(0)("公費分2").ToString, 1), "")))))

                ' 2014.5.9
                .Cells(56 + 61 * (k - 1), 127) = IIf(dt(0)("公費分2").ToString = 0, "", Right(dt(0)("公費分2").ToString, 1))
                ' 利用者負担額 is a five-digit field in columns 130 to 142. 12000 fills all five cells,
                ' while 960 leaves two empty cells and then puts 9, 6 and 0.
                .Cells(55 + 61 * (k - 1), 130) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Left(dt(0)("利用者負担額1").ToString, 1), "")
                .Cells(55 + 61 * (k - 1), 133) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 2, 1), _
                                                    IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Left(dt(0)("利用者負担額1").ToString, 1), ""))

                .Cells(55 + 61 * (k - 1), 136) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 3, 1), _
                                                         IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 2, 1), _
                                                             IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Left(dt(0)("利用者負担額1").ToString, 1), "")))

                .Cells(55 + 61 * (k - 1), 139) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Mid(dt(0)("利用者負担額1").ToString, 2, 1), _
                                                                   IIf(Len(dt(0)("利用者負担額1").ToString) = 2, Left(dt(0)("利用者負担額1").ToString, 1), ""))))


                ' A 利用者負担額 of 0 is blanked by this test, so the line shows no own-share digits at
                ' all.
                .Cells(55 + 61 * (k - 1), 142) = IIf(dt(0)("利用者負担額1").ToString = 0, "", Right(dt(0)("利用者負担額1").ToString, 1))
                ' The second line's 利用者負担額 uses columns 130 to 142 on row 56 (117 in copy 2).
                .Cells(56 + 61 * (k - 1), 130) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Left(dt(0)("利用者負担額2").ToString, 1), "")
                .Cells(56 + 61 * (k - 1), 133) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Left(dt(0)("利用者負担額2").ToString, 1), ""))

                .Cells(56 + 61 * (k - 1), 136) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 3, 1), _
                                                         IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 2, 1), _
                                                             IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Left(dt(0)("利用者負担額2").ToString, 1), "")))

                .Cells(56 + 61 * (k - 1), 139) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 4, 1), _
                                                            IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 3, 1), _
                                                                IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Mid(dt(0)("利用者負担額2").ToString, 2, 1), _
                                                                    IIf(Len(dt(0)("利用者負担額2").ToString) = 2, Left(dt(0)("利用者負担額2").ToString, 1), ""))))

                .Cells(56 + 61 * (k - 1), 142) = IIf(dt(0)("利用者負担額2").ToString = 0, "", Right(dt(0)("利用者負担額2").ToString, 1))

                ' The totals row 57 (118 in copy 2) reuses the columns of the matching detail
                ' fields. 費用額合計 goes in columns 70 to 85, 公費分合計 in 112 to 127 and 利用者負担額合計 in 130
                ' to 142. A total of 0 prints blank.
                .Cells(57 + 61 * (k - 1), 70) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Left(dt(0)("費用額合計").ToString, 1), "")

                .Cells(57 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用額合計").ToString) = 5, Left(dt(0)("費用額合計").ToString, 1), ""))

                .Cells(57 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("費用額合計").ToString) = 4, Left(dt(0)("費用額合計").ToString, 1), "")))

                .Cells(57 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 2, 1), _
                                                                   IIf(Len(dt(0)("費用額合計").ToString) = 3, Left(dt(0)("費用額合計").ToString, 1), ""))))

                .Cells(57 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("費用額合計").ToString) = 3, Mid(dt(0)("費用額合計").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("費用額合計").ToString) = 2, Left(dt(0)("費用額合計").ToString, 1), "")))))

                ' No leading-zero clearing is applied to the totals; only this ones-cell test
                ' blanks a zero 費用額合計.
                .Cells(57 + 61 * (k - 1), 85) = IIf(dt(0)("費用額合計").ToString = 0, "", Right(dt(0)("費用額合計").ToString, 1))

                ' A 公費分合計 of 123456 fills all six cells from column 112 to column 127 with 1 to 6.
                .Cells(57 + 61 * (k - 1), 112) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Left(dt(0)("公費分合計").ToString, 1), "")

                .Cells(57 + 61 * (k - 1), 115) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 2, 1), _
                                                      IIf(Len(dt(0)("公費分合計").ToString) = 5, Left(dt(0)("公費分合計").ToString, 1), ""))

                .Cells(57 + 61 * (k - 1), 118) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 3, 1), _
                                                       IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("公費分合計").ToString) = 4, Left(dt(0)("公費分合計").ToString, 1), "")))

                .Cells(57 + 61 * (k - 1), 121) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 4, 1), _
                                                              IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 3, 1), _
                                                                  IIf(Len(dt(0)("公費分合計").ToString) = 4, Mid(dt(0)("公費分合計").ToString, 2, 1), _
                                                                      IIf(Len(dt(0)("公費分合計").ToString) = 3, Left(dt(0)("公費分合計").ToString, 1), ""))))

                .Cells(57 + 61 * (k - 1), 124) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 5, 1), _
                                                                IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 4, 1), _
                                                                    IIf(Len(dt(0)("公費分合計").ToString) = 4, Mid(dt(0)("公費分合計").ToString, 3, 1), _
                                                                        IIf(Len(dt(0)("公費分合計").ToString) = 3, Mid(dt(0)("公費分合計").ToString, 2, 1), _
                                                                            IIf(Len(dt(0)("公費分合計").ToString) = 2, Left(dt(0)("公費分合計").ToString, 1), "")))))

                ' A 公費分合計 of 0 ends up blank, because every other cell needs a length of 2 or
                ' more.
                .Cells(57 + 61 * (k - 1), 127) = IIf(dt(0)("公費分合計").ToString = 0, "", Right(dt(0)("公費分合計").ToString, 1))

                ' 利用者負担額合計 uses the five-digit layout. For 3500, column 130 is empty and the
                ' others get 3, 5, 0, 0.
                .Cells(57 + 61 * (k - 1), 130) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Left(dt(0)("利用者負担額合計").ToString, 1), "")

                .Cells(57 + 61 * (k - 1), 133) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), _
                                                                     IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Left(dt(0)("利用者負担額合計").ToString, 1), ""))

                .Cells(57 + 61 * (k - 1), 136) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), _
                                                                        IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), _
                                                                            IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Left(dt(0)("利用者負担額合計").ToString, 1), "")))

                .Cells(57 + 61 * (k - 1), 139) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 4, 1), _
                                                                       IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), _
                                                                           IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), _
                                                                               IIf(Len(dt(0)("利用者負担額合計").ToString) = 2, Left(dt(0)("利用者負担額合計").ToString, 1), ""))))


                ' The numeric test leaves the own-share total blank when it is 0.
                .Cells(57 + 61 * (k - 1), 142) = IIf(dt(0)("利用者負担額合計").ToString = 0, "", Right(dt(0)("利用者負担額合計").ToString, 1))

                ' Row 58 (119 in copy 2) carries the two claim amounts. 保険分請求額 sits under the 保険分
                ' columns 88 to 103, and 公費分請求額 sits under the 公費分 columns 112 to 127, both as six
                ' right-aligned digits.
                .Cells(58 + 61 * (k - 1), 88) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Left(dt(0)("保険分請求額").ToString, 1), "")

                .Cells(58 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("保険分請求額").ToString) = 5, Left(dt(0)("保険分請求額").ToString, 1), ""))

                .Cells(58 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 3, 1), _
                                                          IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 2, 1), _
                                                              IIf(Len(dt(0)("保険分請求額").ToString) = 4, Left(dt(0)("保険分請求額").ToString, 1), "")))

                .Cells(58 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 3, 1), _
                                                                   IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 2, 1), _
                                                                       IIf(Len(dt(0)("保険分請求額").ToString) = 3, Left(dt(0)("保険分請求額").ToString, 1), ""))))

                .Cells(58 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 4, 1), _
                                                                   IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 3, 1), _
                                                                       IIf(Len(dt(0)("保険分請求額").ToString) = 3, Mid(dt(0)("保険分請求額").ToString, 2, 1), _
                                                                           IIf(Len(dt(0)("保険分請求額").ToString) = 2, Left(dt(0)("保険分請求額").ToString, 1), "")))))

                ' A 保険分請求額 of 0 prints blank across all six cells, because each earlier cell needs
                ' a longer text.
                .Cells(58 + 61 * (k - 1), 103) = IIf(dt(0)("保険分請求額").ToString = 0, "", Right(dt(0)("保険分請求額").ToString, 1))

                ' A 公費分請求額 longer than six digits keeps only its last digit, in column 127,
                ' because each of the other cells requires a length from 2 to 6.
                .Cells(58 + 61 * (k - 1), 112) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Left(dt(0)("公費分請求額").ToString, 1), "")

                .Cells(58 + 61 * (k - 1), 115) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("公費分請求額").ToString) = 5, Left(dt(0)("公費分請求額").ToString, 1), ""))

                .Cells(58 + 61 * (k - 1), 118) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 3, 1), _
                                                       IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("公費分請求額").ToString) = 4, Left(dt(0)("公費分請求額").ToString, 1), "")))

                .Cells(58 + 61 * (k - 1), 121) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 4, 1), _
                                                              IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 3, 1), _
                                                                  IIf(Len(dt(0)("公費分請求額").ToString) = 4, Mid(dt(0)("公費分請求額").ToString, 2, 1), _
                                                                      IIf(Len(dt(0)("公費分請求額").ToString) = 3, Left(dt(0)("公費分請求額").ToString, 1), ""))))

                .Cells(58 + 61 * (k - 1), 124) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 5, 1), _
                                                                IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 4, 1), _
                                                                    IIf(Len(dt(0)("公費分請求額").ToString) = 4, Mid(dt(0)("公費分請求額").ToString, 3, 1), _
                                                                        IIf(Len(dt(0)("公費分請求額").ToString) = 3, Mid(dt(0)("公費分請求額").ToString, 2, 1), _
                                                                            IIf(Len(dt(0)("公費分請求額").ToString) = 2, Left(dt(0)("公費分請求額").ToString, 1), "")))))

                ' The ones cell of 公費分請求額 is blanked for 0.
                .Cells(58 + 61 * (k - 1), 127) = IIf(dt(0)("公費分請求額").ToString = 0, "", Right(dt(0)("公費分請求額").ToString, 1))

                ' Row 59 (120 in copy 2) holds only 公費分本人負担月額, as five digits in columns 130 to
                ' 142, the same columns as 利用者負担額.
                .Cells(59 + 61 * (k - 1), 130) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Left(dt(0)("公費分本人負担月額").ToString, 1), "")

                .Cells(59 + 61 * (k - 1), 133) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), _
                                                                     IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Left(dt(0)("公費分本人負担月額").ToString, 1), ""))

                .Cells(59 + 61 * (k - 1), 136) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), _
                                                                        IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), _
                                                                            IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Left(dt(0)("公費分本人負担月額").ToString, 1), "")))

                .Cells(59 + 61 * (k - 1), 139) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 4, 1), _
                                                                       IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), _
                                                                           IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), _
                                                                               IIf(Len(dt(0)("公費分本人負担月額").ToString) = 2, Left(dt(0)("公費分本人負担月額").ToString, 1), ""))))

                ' A 公費分本人負担月額 of 0 leaves the row blank, since the other four cells need a length
                ' of 2 to 5.
                .Cells(59 + 61 * (k - 1), 142) = IIf(dt(0)("公費分本人負担月額").ToString = 0, "", Right(dt(0)("公費分本人負担月額").ToString, 1))

            Next

            ' Both copies of the summary row get the same total, on row 27 for the first copy and
            ' row 88 for the second.
            For j = 1 To 2

                ' The 小計 of the service units, サービス単位数合計 (the lines' units summed), goes into
                ' summary row 27 at columns 71 to 86. Unlike the detail rows, the ones digit is
                ' always written, so a zero total prints as 0 here.
                .Cells(27 + 61 * (j - 1), 71) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Left(dt(0)("サービス単位数合計").ToString, 1), "")

                ' The summary columns are 71 to 86, one column right of the detail-row amounts.
                ' For a total of 4500 (length 4), columns 71 and 74 stay empty, and 77, 80, 83 and
                ' 86 get 4, 5, 0, 0.
                .Cells(27 + 61 * (j - 1), 74) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), _
                                                     IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Left(dt(0)("サービス単位数合計").ToString, 1), ""))

                .Cells(27 + 61 * (j - 1), 77) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), _
                                                    IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Left(dt(0)("サービス単位数合計").ToString, 1), "")))

                .Cells(27 + 61 * (j - 1), 80) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), _
                                                        IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), _
                                                            IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), _
                                                                IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Left(dt(0)("サービス単位数合計").ToString, 1), ""))))

                ' The tens cell is reached by lengths 6 down to 2; for 85 it gets 8, and column 86
                ' gets 5.
                .Cells(27 + 61 * (j - 1), 83) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 5, 1), _
                                                                IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), _
                                                                    IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), _
                                                                        IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), _
                                                                            IIf(Len(dt(0)("サービス単位数合計").ToString) = 2, Left(dt(0)("サービス単位数合計").ToString, 1), "")))))

                .Cells(27 + 61 * (j - 1), 86) = Right(dt(0)("サービス単位数合計").ToString, 1)

            Next

            ' Both copies receive 公費対象単位数合計 as five digits in columns 95 to 107 of row 27 (88).
            ' For 980, columns 95 and 98 are empty, and 101, 104 and 107 get 9, 8 and 0.
            For j = 1 To 2
                .Cells(27 + 61 * (j - 1), 95) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Left(dt(0)("公費対象単位数合計").ToString, 1), "")

                .Cells(27 + 61 * (j - 1), 98) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), _
                                                    IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))

                .Cells(27 + 61 * (j - 1), 101) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), _
                                                     IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), _
                                                         IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Left(dt(0)("公費対象単位数合計").ToString, 1), "")))

                .Cells(27 + 61 * (j - 1), 104) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 4, 1), _
                                                    IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), _
                                                        IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), _
                                                            IIf(Len(dt(0)("公費対象単位数合計").ToString) = 2, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))))

                ' As with the service-unit total, the ones digit is written with no zero test, so
                ' a zero 公費対象単位数合計 prints 0 in column 107 of both copies.
                .Cells(27 + 61 * (j - 1), 107) = Right(dt(0)("公費対象単位数合計").ToString, 1)


            Next

            ' These four fixed numbers go straight to rows 61 and 122, outside the copy loops.
            ' Both copies get 2 in column 115, while column 130 gets 1 on the first copy and 2 on
            ' the second.
            .Cells(61, 115) = 2
            .Cells(61, 130) = 1
            .Cells(122, 115) = 2
            .Cells(122, 130) = 2

            ' The last loop reads back values already on the sheet. It checks the cell at row 32
            ' (93 in copy 2), column 54, and rows 32 to 38 (93 to 99) of column 36. Any cell that
            ' compares equal to 0 is replaced with an empty string, and other values are written
            ' back unchanged.
            For k = 1 To 2

                ' The current cell is read and written back in the same statement, so a non-zero
                ' value keeps its content.
                .Cells(32 + 61 * (k - 1), 54) = IIf(.Cells(32 + 61 * (k - 1), 54) = 0, "", .Cells(32 + 61 * (k - 1), 54))

                ' l runs from 1 to 7, so 31 + l covers rows 32 to 38, or rows 93 to 99 with the
                ' copy-2 offset.
                For l = 1 To 7
                    ' The same zero-to-empty rule is applied to each of the seven column-36 cells.
                    .Cells(31 + 61 * (k - 1) + l, 36) = IIf(.Cells(31 + 61 * (k - 1) + l, 36) = 0, "", .Cells(31 + 61 * (k - 1) + l, 36))
                Next l

            Next k


        End With

        ' With alerts off, SaveAs replaces an existing file of the same name without asking.
        ExcelApp.DisplayAlerts = False


        ' ExcelApp.Version returns text, which is compared with 12 as a number. For a lower
        ' version the save is skipped, and Finally quits Excel with nothing written to disk.
        If ExcelApp.Version >= 12 Then '2007,2010
            ' Personal and MyDocuments name the same .NET folder, so this is the same path as
            ' XLSFILE, and SaveAs writes back over the workbook that was opened.
            STRBook = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第九複数公費）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            ' After SaveAs the open workbook points at the file in Documents, so the later Close
            ' with SaveChanges saves that file again.
            ExcelApp.ActiveWorkbook.SaveAs(STRBook)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' After this Close no workbook is left open, so the Quit in Finally has no pending
            ' changes to ask about.
            ExcelApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If

        ' Alerts are restored only when every step above has succeeded; Finally turns them off
        ' again before Quit in either case.
        ExcelApp.DisplayAlerts = True

        Finally
            ' Finally runs on success and on failure. Alerts are switched off again so that Quit
            ' does not stop on a save prompt for a workbook left open by an error.
            ExcelApp.DisplayAlerts = False
            ' The COM references are passed to MRComObject from the innermost outward: the sheet,
            ' the Sheets collection, the workbook, then the Workbooks collection. A reference that
            ' was never assigned because an earlier step failed is passed as Nothing.
            MRComObject(Sheet1)
            MRComObject(Sheet2)
            MRComObject(BOOK)
            MRComObject(wbs)
            ' Quit has to come before the Application reference is handed to MRComObject, because
            ' that reference is needed to make the call.
            ExcelApp.Quit()
            ' The Application is the last reference passed to MRComObject, after every object
            ' obtained from it.
            MRComObject(ExcelApp)
        End Try

    End Sub

End Module
