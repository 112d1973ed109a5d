' Copies one 様式第二 row into three stacked copies of an Excel form, digit by digit, then saves the
' workbook and shuts Excel down. The row is chosen by the month and 整理番号 on the 提供サービス_実績フォロー
' form. The database is read once into a DataTable and closed before any cell is written, so every
' later step works from DBTB2(0) in memory. Each field is written by a loop from 1 to 3 that moves
' down 62 rows per copy, and most amounts are right-aligned into six cells four columns apart.
' Some amounts are recomputed from units, unit prices and rates rather than read, and text boxes
' on the 利用者登録 form decide whether some claim blocks are written.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二の二複数公費3作成
    ''' <summary>
    ''' Fills the per-client copy of the form from the 様式第二 row for the chosen month and 整理番号, then
    ''' saves it to Documents. Block 1's fund 1 claim depends on the 利用者登録 form; blocks 2 and 3 read
    ''' only its fund 2 recipient number box.
    ''' </summary>
    Public Sub 様式第二3()

        ' The connection is used only for the single query and Fill below, and it is closed before
        ' the worksheet is touched.
        Dim c二 As OleDbConnection
        Dim DBCmd2 As OleDbDataAdapter
        Dim DBTB2 As DataTable
        ' The Excel instance is created before the Try, so the Finally block can always reach it
        ' to set DisplayAlerts, call Quit and pass it to MRComObject.
        Dim myExcel2 As Excel.Application
        Dim theWorkBook2 As Excel.Workbook
        Dim theWorkSheet2 As Excel.Worksheet
        ' The Workbooks collection is held in its own variable so that Open is called on it
        ' directly.
        Dim theWorkBooks2 As Excel.Workbooks
        ' The same path is built again just before saving, so the file that is opened and the file
        ' that is saved share one name, made from the client name and the month text.
        Dim Myファイル As String
        Dim theWorkSheets2 As Excel.Sheets
        ' i行 and i列 play the same role: each loop runs 1 to 3 and uses 62 × (i − 1) as the row
        ' offset of the current copy.
        Dim i行, i列 As Integer
        ' Each group's benefit amount is recomputed on every pass of its three-pass loop from the
        ' same inputs, so all three copies get identical digits.
        Dim i給付単位数_1, i給付単位数_2, i給付単位数_3, i給付単位数_4 As Integer
        ' Used only when the block-2 pass of the last loop runs, and written to block 2's first
        ' claim group, columns 25 to 45.
        Dim i公費請求額_2 As Integer
        ' These hold the computed claims for blocks 2 and 3. Both are derived from group 1's units
        ' and unit price, and only the public rate differs between them.
        Dim i公費請求額_21, i公費請求額_31 As Integer


        '''''''''Excel出力**********************************************************

        myExcel2 = New Excel.Application()
        ' Everything from opening the workbook to saving it sits inside Try. A failure in Open,
        ' the query or any cell write still reaches Finally, which quits Excel.
        Try

        ' An automation-created instance starts with no open workbooks, so the file opened below
        ' becomes the active workbook that ActiveWorkbook refers to when saving.
        theWorkBooks2 = myExcel2.Workbooks

        ' The per-client copy must already exist at this path, because Open on a missing file
        ' throws. The name is built from the client name and the service month.
        Myファイル = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' ReadOnly = False, so the workbook is opened for writing.
        theWorkBook2 = theWorkBooks2.Open(Myファイル, , False)

        ' Item(1) is the first sheet by position, not by name. Reordering the template's sheets
        ' changes which sheet is filled.
        theWorkSheets2 = theWorkBook2.Worksheets
        ' All cell positions below assume the first sheet has the template's layout.
        theWorkSheet2 = theWorkSheets2.Item(1)

        ' The instance stays hidden for the whole fill, so the user sees no Excel window while the
        ' cells are written.
        myExcel2.Visible = False

        myExcel2.Visible = False


        ' データベースをオープン 
        'データベース名はやや大きいため指定必要あり
        c二 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this open fails
        ' when the program runs as 64-bit.
        c二.Open()

        ' データ抽出 
        DBCmd2 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), c二)
        ' Jet matches OleDb parameters by position, so this value fills the single "?" whatever
        ' name is given.
        DBCmd2.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' The 整理番号 reached the SQL text through Val, so "12a" becomes 12 and an empty box becomes
        ' 0. The month is passed as the combo box's text and must match the stored 実施年月 value.
        DBTB2 = New DataTable
        ' Every later read uses DBTB2(0), so only the first matching row is used. If no row
        ' matches, the first DBTB2(0) access throws IndexOutOfRangeException.
        DBCmd2.Fill(DBTB2)
        ' Fill found the connection already open and left it open, so it is closed explicitly
        ' here. After this point only DBTB2 is read.
        c二.Close()

        ' Inside this block every .Cells(row, column) refers to the first worksheet. Rows and
        ' columns are 1-based, and assignment sets the cell's value through late binding.
        With theWorkSheet2

            ' Three copies of the form sit 62 rows apart. Row 48 + 62 × (i − 1) gives 48, 110 and
            ' 172.
            For i行 = 1 To 3
                ' The rate is held in percent: 90 has two characters, 100 three.
                ' Every three-digit rate prints as 1, 0, 0; the digits are not read from the
                ' value.
                If Len(DBTB2(0).Item("保険給付率").ToString) = 3 Then
                    .Cells(48 + 62 * (i行 - 1), 133) = 1
                    .Cells(48 + 62 * (i行 - 1), 137) = "0"
                    .Cells(48 + 62 * (i行 - 1), 141) = "0"
                End If

                ' A two-digit rate clears the hundreds cell and writes the first two characters. A
                ' one-digit rate matches neither branch, so the template cells stay as they were.
                If Len(DBTB2(0).Item("保険給付率").ToString) = 2 Then
                    .Cells(48 + 62 * (i行 - 1), 133) = ""
                    .Cells(48 + 62 * (i行 - 1), 137) = Left(DBTB2(0).Item("保険給付率").ToString, 1)
                    .Cells(48 + 62 * (i行 - 1), 141) = Mid(DBTB2(0).Item("保険給付率").ToString, 2, 1)
                End If
            Next i行

            ' Public rates are stored without "%" and are written only to blocks 1 and 2 (rows 50
            ' and 112). Examples: "100" gives 1, 0, 0; "90" gives blank, 9, 0; a single digit
            ' gives blank, 0, digit.
            For i行 = 1 To 3
                If i行 = 1 Then
                    ' Here IsDBNull tests the raw column value, so a Null 公費1給付率 leaves block 1's
                    ' three rate cells as the template had them.
                    If Not IsDBNull(DBTB2(0).Item("公費1給付率")) Then
                        .Cells(50 + 62 * (i行 - 1), 133) = IIf(Len(DBTB2(0).Item("公費1給付率").ToString) = 3, 1, "")
                        .Cells(50 + 62 * (i行 - 1), 137) = IIf(Len(DBTB2(0).Item("公費1給付率").ToString) = 2, Left(DBTB2(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(50 + 62 * (i行 - 1), 141) = VB.Right(DBTB2(0).Item("公費1給付率").ToString, 1)
                    End If
                End If

                ' Block 3's rate row, 174, is not written by this loop, so it keeps whatever the
                ' template holds there.
                If i行 = 2 Then
                    If Not IsDBNull(DBTB2(0).Item("公費2給付率")) Then
                        .Cells(50 + 62 * (i行 - 1), 133) = IIf(Len(DBTB2(0).Item("公費2給付率").ToString) = 3, 1, "")
                        .Cells(50 + 62 * (i行 - 1), 137) = IIf(Len(DBTB2(0).Item("公費2給付率").ToString) = 2, Left(DBTB2(0).Item("公費2給付率").ToString, 1), 0)
                        .Cells(50 + 62 * (i行 - 1), 141) = VB.Right(DBTB2(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
            Next i行

            ' Each amount fills a right-aligned six-cell field, four columns apart (25, 29, … 45).
            ' Each digit is chosen by the string's length. Example: "12345" gives blank, 1, 2, 3,
            ' 4, 5. Values longer than six characters leave the first five cells blank and still
            ' write the last digit. The four groups start at columns 25, 49, 73 and 97. The same
            ' stored value is copied into all three blocks.
            For i列 = 1 To 3
                If Not IsDBNull(DBTB2(0).Item("公費分単位数11").ToString) Then
                    ' In a six-cell field, cell k (counting 1 to 6) takes the character at
                    ' position k − (6 − length), and the cell is blank when that position falls
                    ' before the first character. Example: "980" has length 3, so cells 1 to 3 are
                    ' blank and cells 4 to 6 get 9, 8, 0.
                    .Cells(50 + 62 * (i列 - 1), 25) = IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 6, Left(DBTB2(0).Item("公費分単位数11").ToString, 1), "")
                    .Cells(50 + 62 * (i列 - 1), 29) = IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 5, Left(DBTB2(0).Item("公費分単位数11").ToString, 1), ""))
                    .Cells(50 + 62 * (i列 - 1), 33) = IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 4, Left(DBTB2(0).Item("公費分単位数11").ToString, 1), "")))
                    .Cells(50 + 62 * (i列 - 1), 37) = IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数11").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 3, Left(DBTB2(0).Item("公費分単位数11").ToString, 1), ""))))
                    .Cells(50 + 62 * (i列 - 1), 41) = IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数11").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数11").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 3, Mid(DBTB2(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数11").ToString) = 2, Left(DBTB2(0).Item("公費分単位数11").ToString, 1), "")))))
                    ' Comparing the string with 0 converts it to a number, because Option Strict
                    ' is Off. Zero prints as blank. Text that does not convert throws
                    ' InvalidCastException.
                    .Cells(50 + 62 * (i列 - 1), 45) = IIf(DBTB2(0).Item("公費分単位数11").ToString = 0, "", VB.Right(DBTB2(0).Item("公費分単位数11").ToString, 1))
                End If
            Next i列

            ' Group 2's public units use the same right-aligned six-cell layout, in columns 49 to
            ' 69 of each copy's row 50.
            For i列 = 1 To 3
                If Not IsDBNull(DBTB2(0).Item("公費分単位数12").ToString) Then
                    .Cells(50 + 62 * (i列 - 1), 49) = IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 6, Left(DBTB2(0).Item("公費分単位数12").ToString, 1), "")
                    .Cells(50 + 62 * (i列 - 1), 53) = IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 5, Left(DBTB2(0).Item("公費分単位数12").ToString, 1), ""))
                    .Cells(50 + 62 * (i列 - 1), 57) = IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 4, Left(DBTB2(0).Item("公費分単位数12").ToString, 1), "")))
                    .Cells(50 + 62 * (i列 - 1), 61) = IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数12").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 3, Left(DBTB2(0).Item("公費分単位数12").ToString, 1), ""))))
                    .Cells(50 + 62 * (i列 - 1), 65) = IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数12").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数12").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 3, Mid(DBTB2(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数12").ToString) = 2, Left(DBTB2(0).Item("公費分単位数12").ToString, 1), "")))))
                    .Cells(50 + 62 * (i列 - 1), 69) = IIf(DBTB2(0).Item("公費分単位数12").ToString = 0, "", VB.Right(DBTB2(0).Item("公費分単位数12").ToString, 1))
                End If
            Next i列

            ' Group 3's public units go to columns 73 to 93 with the same digit placement.
            For i列 = 1 To 3
                If Not IsDBNull(DBTB2(0).Item("公費分単位数13").ToString) Then
                    .Cells(50 + 62 * (i列 - 1), 73) = IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 6, Left(DBTB2(0).Item("公費分単位数13").ToString, 1), "")
                    .Cells(50 + 62 * (i列 - 1), 77) = IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 5, Left(DBTB2(0).Item("公費分単位数13").ToString, 1), ""))
                    .Cells(50 + 62 * (i列 - 1), 81) = IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 4, Left(DBTB2(0).Item("公費分単位数13").ToString, 1), "")))
                    .Cells(50 + 62 * (i列 - 1), 85) = IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数13").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 3, Left(DBTB2(0).Item("公費分単位数13").ToString, 1), ""))))
                    .Cells(50 + 62 * (i列 - 1), 89) = IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数13").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数13").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 3, Mid(DBTB2(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数13").ToString) = 2, Left(DBTB2(0).Item("公費分単位数13").ToString, 1), "")))))
                    .Cells(50 + 62 * (i列 - 1), 93) = IIf(DBTB2(0).Item("公費分単位数13").ToString = 0, "", VB.Right(DBTB2(0).Item("公費分単位数13").ToString, 1))
                End If
            Next i列

            ' Group 4's public units go to columns 97 to 117 with the same digit placement.
            For i列 = 1 To 3
                If Not IsDBNull(DBTB2(0).Item("公費分単位数14").ToString) Then
                    .Cells(50 + 62 * (i列 - 1), 97) = IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 6, Left(DBTB2(0).Item("公費分単位数14").ToString, 1), "")
                    .Cells(50 + 62 * (i列 - 1), 101) = IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 5, Left(DBTB2(0).Item("公費分単位数14").ToString, 1), ""))
                    .Cells(50 + 62 * (i列 - 1), 105) = IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 4, Left(DBTB2(0).Item("公費分単位数14").ToString, 1), "")))
                    .Cells(50 + 62 * (i列 - 1), 109) = IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数14").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 3, Left(DBTB2(0).Item("公費分単位数14").ToString, 1), ""))))
                    .Cells(50 + 62 * (i列 - 1), 113) = IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 6, Mid(DBTB2(0).Item("公費分単位数14").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 5, Mid(DBTB2(0).Item("公費分単位数14").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 4, Mid(DBTB2(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 3, Mid(DBTB2(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費分単位数14").ToString) = 2, Left(DBTB2(0).Item("公費分単位数14").ToString, 1), "")))))
                    .Cells(50 + 62 * (i列 - 1), 117) = IIf(DBTB2(0).Item("公費分単位数14").ToString = 0, "", VB.Right(DBTB2(0).Item("公費分単位数14").ToString, 1))
                End If
            Next i列

            ' The unit price goes into four cells, and its third character is never written. For
            ' "11.4" (length 4) the cells get 1, 1, 4, 0. For "11.40" (length 5) they get 1, 1, 4,
            ' 0. For "10" (length 2) they get 1, 0, 0, 0.
            For i列 = 1 To 3
                ' Group 1's price has no Null test. A Null column reads as an empty string, which
                ' writes blank, blank, blank and then 0, because the last cell writes 0 for any
                ' length up to 4.
                .Cells(51 + 62 * (i列 - 1), 25) = Left(DBTB2(0).Item("単位数単価1").ToString, 1)
                .Cells(51 + 62 * (i列 - 1), 29) = Mid(DBTB2(0).Item("単位数単価1").ToString, 2, 1)
                ' This cell shows the first digit after the decimal point: character 4 for length
                ' 5 and the last character for length 4. Length 2 gives 0. Other lengths fall
                ' through to Mid from position 4, which is empty for lengths 1 and 3.
                .Cells(51 + 62 * (i列 - 1), 33) = IIf(Len(DBTB2(0).Item("単位数単価1").ToString) = 5, Mid(DBTB2(0).Item("単位数単価1").ToString, 4, 1), IIf(Len(DBTB2(0).Item("単位数単価1").ToString) = 4, VB.Right(DBTB2(0).Item("単位数単価1").ToString, 1), IIf(Len(DBTB2(0).Item("単位数単価1").ToString) = 2, 0, Mid(DBTB2(0).Item("単位数単価1").ToString, 4, 1))))
                ' This cell shows the second decimal digit. "11.45" gives 5, and any value of four
                ' characters or fewer gives 0.
                .Cells(51 + 62 * (i列 - 1), 37) = IIf(Len(DBTB2(0).Item("単位数単価1").ToString) <= 4, 0, VB.Right(DBTB2(0).Item("単位数単価1").ToString, 1))
            Next i列

            ' Price groups 2 to 4 blank the leading digit and the last cell when the stored value
            ' is 0. Group 1 always writes four digits.
            For i列 = 1 To 3
                If Not IsDBNull(DBTB2(0).Item("単位数単価2").ToString) Then
                    ' A stored "0" compares equal to 0, so the leading cell is blank. Mid("0", 2,
                    ' 1) and Mid("0", 4, 1) are empty, and the last cell is blanked, so a zero
                    ' price leaves all four cells empty.
                    .Cells(51 + 62 * (i列 - 1), 49) = IIf(DBTB2(0).Item("単位数単価2").ToString = 0, "", Left(DBTB2(0).Item("単位数単価2").ToString, 1))
                    .Cells(51 + 62 * (i列 - 1), 53) = Mid(DBTB2(0).Item("単位数単価2").ToString, 2, 1)
                    .Cells(51 + 62 * (i列 - 1), 57) = IIf(Len(DBTB2(0).Item("単位数単価2").ToString) = 5, Mid(DBTB2(0).Item("単位数単価2").ToString, 4, 1), IIf(Len(DBTB2(0).Item("単位数単価2").ToString) = 4, VB.Right(DBTB2(0).Item("単位数単価2").ToString, 1), IIf(Len(DBTB2(0).Item("単位数単価2").ToString) = 2, 0, Mid(DBTB2(0).Item("単位数単価2").ToString, 4, 1))))
                    .Cells(51 + 62 * (i列 - 1), 61) = IIf(DBTB2(0).Item("単位数単価2").ToString = 0, "", IIf(Len(DBTB2(0).Item("単位数単価2").ToString) <= 4, 0, VB.Right(DBTB2(0).Item("単位数単価2").ToString, 1)))
                End If
            Next i列

            For i列 = 1 To 3
                ' Group 3's price is written the same way as group 2's.
                If Not IsDBNull(DBTB2(0).Item("単位数単価3").ToString) Then
                    .Cells(51 + 62 * (i列 - 1), 73) = IIf(DBTB2(0).Item("単位数単価3").ToString = 0, "", Left(DBTB2(0).Item("単位数単価3").ToString, 1))
                    ' This group's cells sit at columns 73, 76, 79 and 83, three apart, while the
                    ' other price groups use cells four apart.
                    .Cells(51 + 62 * (i列 - 1), 76) = Mid(DBTB2(0).Item("単位数単価3").ToString, 2, 1)
                    .Cells(51 + 62 * (i列 - 1), 79) = IIf(Len(DBTB2(0).Item("単位数単価3").ToString) = 5, Mid(DBTB2(0).Item("単位数単価3").ToString, 4, 1), IIf(Len(DBTB2(0).Item("単位数単価3").ToString) = 4, VB.Right(DBTB2(0).Item("単位数単価3").ToString, 1), IIf(Len(DBTB2(0).Item("単位数単価3").ToString) = 2, 0, Mid(DBTB2(0).Item("単位数単価3").ToString, 4, 1))))
                    .Cells(51 + 62 * (i列 - 1), 83) = IIf(DBTB2(0).Item("単位数単価3").ToString = 0, "", IIf(Len(DBTB2(0).Item("単位数単価3").ToString) <= 4, 0, VB.Right(DBTB2(0).Item("単位数単価3").ToString, 1)))
                End If
            Next i列

            For i列 = 1 To 3
                ' Group 4's price is written to columns 97, 101, 105 and 109 with the same rules
                ' as group 2.
                If Not IsDBNull(DBTB2(0).Item("単位数単価4").ToString) Then
                    .Cells(51 + 62 * (i列 - 1), 97) = IIf(DBTB2(0).Item("単位数単価4").ToString = 0, "", Left(DBTB2(0).Item("単位数単価4").ToString, 1))
                    .Cells(51 + 62 * (i列 - 1), 101) = Mid(DBTB2(0).Item("単位数単価4").ToString, 2, 1)
                    .Cells(51 + 62 * (i列 - 1), 105) = IIf(Len(DBTB2(0).Item("単位数単価4").ToString) = 5, Mid(DBTB2(0).Item("単位数単価4").ToString, 4, 1), IIf(Len(DBTB2(0).Item("単位数単価4").ToString) = 4, VB.Right(DBTB2(0).Item("単位数単価4").ToString, 1), IIf(Len(DBTB2(0).Item("単位数単価4").ToString) = 2, 0, Mid(DBTB2(0).Item("単位数単価4").ToString, 4, 1))))
                    .Cells(51 + 62 * (i列 - 1), 109) = IIf(DBTB2(0).Item("単位数単価4").ToString = 0, "", IIf(Len(DBTB2(0).Item("単位数単価4").ToString) <= 4, 0, VB.Right(DBTB2(0).Item("単位数単価4").ToString, 1)))
                End If
            Next i列

            ' The same benefit amount is computed and written to row 52 of each copy. The digits
            ' come from CStr of the integer, so the length tests count digits only.
            For i列 = 1 To 3
                If (Not IsDBNull(DBTB2(0).Item("給付単位数1").ToString)) And (Not IsDBNull(DBTB2(0).Item("単位数単価1").ToString)) And (Not IsDBNull(DBTB2(0).Item("保険給付率").ToString)) Then
                    ' Benefit amount = Int(Int(units × unit price) × 保険給付率 / 100). Example:
                    ' 1000 × 11.4 × 90 / 100 = 10260, written as blank, 1, 0, 2, 6, 0. Another:
                    ' Int(Int(123 × 11.4) × 0.9) = 1261.
                    i給付単位数_1 = Int(Int(Val(DBTB2(0).Item("給付単位数1").ToString) * Val(DBTB2(0).Item("単位数単価1").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100)
                    ' Passing the Integer to Left and Mid converts it to text implicitly under
                    ' Option Strict Off. Example: an amount of 987 gives blank, blank, blank, 9,
                    ' 8, 7.
                    .Cells(52 + 62 * (i列 - 1), 25) = IIf(Len(CStr(i給付単位数_1)) = 6, Left(i給付単位数_1, 1), "")
                    .Cells(52 + 62 * (i列 - 1), 29) = IIf(Len(CStr(i給付単位数_1)) = 6, Mid(i給付単位数_1, 2, 1), IIf(Len(CStr(i給付単位数_1)) = 5, Left(i給付単位数_1, 1), ""))
                    .Cells(52 + 62 * (i列 - 1), 33) = IIf(Len(CStr(i給付単位数_1)) = 6, Mid(i給付単位数_1, 3, 1), IIf(Len(CStr(i給付単位数_1)) = 5, Mid(i給付単位数_1, 2, 1), IIf(Len(CStr(i給付単位数_1)) = 4, Left(i給付単位数_1, 1), "")))
                    .Cells(52 + 62 * (i列 - 1), 37) = IIf(Len(CStr(i給付単位数_1)) = 6, Mid(i給付単位数_1, 4, 1), IIf(Len(CStr(i給付単位数_1)) = 5, Mid(i給付単位数_1, 3, 1), IIf(Len(CStr(i給付単位数_1)) = 4, Mid(i給付単位数_1, 2, 1), IIf(Len(CStr(i給付単位数_1)) = 3, Left(i給付単位数_1, 1), ""))))
                    .Cells(52 + 62 * (i列 - 1), 41) = IIf(Len(CStr(i給付単位数_1)) = 6, Mid(i給付単位数_1, 5, 1), IIf(Len(CStr(i給付単位数_1)) = 5, Mid(i給付単位数_1, 4, 1), IIf(Len(CStr(i給付単位数_1)) = 4, Mid(i給付単位数_1, 3, 1), IIf(Len(CStr(i給付単位数_1)) = 3, Mid(i給付単位数_1, 2, 1), IIf(Len(CStr(i給付単位数_1)) = 2, Left(i給付単位数_1, 1), "")))))
                    ' Group 1 always writes its last digit, so a zero amount prints "0". Groups 2
                    ' to 4 blank the cell when the amount is zero.
                    .Cells(52 + 62 * (i列 - 1), 45) = VB.Right(i給付単位数_1, 1)
                End If
            Next i列

            ' Group 2 uses its own units and price but the single shared 保険給付率. Example:
            ' Int(Int(500 × 10.9) × 90 / 100) = 4905, written as blank, blank, 4, 9, 0, 5.
            For i列 = 1 To 3
                If (Not IsDBNull(DBTB2(0).Item("給付単位数2").ToString)) And (Not IsDBNull(DBTB2(0).Item("単位数単価2").ToString)) And (Not IsDBNull(DBTB2(0).Item("保険給付率").ToString)) Then
                    i給付単位数_2 = Int(Int(Val(DBTB2(0).Item("給付単位数2").ToString) * Val(DBTB2(0).Item("単位数単価2").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (i列 - 1), 49) = IIf(Len(CStr(i給付単位数_2)) = 6, Left(i給付単位数_2, 1), "")
                    .Cells(52 + 62 * (i列 - 1), 53) = IIf(Len(CStr(i給付単位数_2)) = 6, Mid(i給付単位数_2, 2, 1), IIf(Len(CStr(i給付単位数_2)) = 5, Left(i給付単位数_2, 1), ""))
                    .Cells(52 + 62 * (i列 - 1), 57) = IIf(Len(CStr(i給付単位数_2)) = 6, Mid(i給付単位数_2, 3, 1), IIf(Len(CStr(i給付単位数_2)) = 5, Mid(i給付単位数_2, 2, 1), IIf(Len(CStr(i給付単位数_2)) = 4, Left(i給付単位数_2, 1), "")))
                    .Cells(52 + 62 * (i列 - 1), 61) = IIf(Len(CStr(i給付単位数_2)) = 6, Mid(i給付単位数_2, 4, 1), IIf(Len(CStr(i給付単位数_2)) = 5, Mid(i給付単位数_2, 3, 1), IIf(Len(CStr(i給付単位数_2)) = 4, Mid(i給付単位数_2, 2, 1), IIf(Len(CStr(i給付単位数_2)) = 3, Left(i給付単位数_2, 1), ""))))
                    .Cells(52 + 62 * (i列 - 1), 65) = IIf(Len(CStr(i給付単位数_2)) = 6, Mid(i給付単位数_2, 5, 1), IIf(Len(CStr(i給付単位数_2)) = 5, Mid(i給付単位数_2, 4, 1), IIf(Len(CStr(i給付単位数_2)) = 4, Mid(i給付単位数_2, 3, 1), IIf(Len(CStr(i給付単位数_2)) = 3, Mid(i給付単位数_2, 2, 1), IIf(Len(CStr(i給付単位数_2)) = 2, Left(i給付単位数_2, 1), "")))))
                    ' A zero amount for this group prints as blank rather than "0".
                    .Cells(52 + 62 * (i列 - 1), 69) = IIf(i給付単位数_2 <> 0, VB.Right(i給付単位数_2, 1), "")
                End If
            Next i列

            ' Group 3's benefit amount: the same formula with 給付単位数3 and 単位数単価3, written to
            ' columns 73 to 93.
            For i列 = 1 To 3
                If (Not IsDBNull(DBTB2(0).Item("給付単位数3").ToString)) And (Not IsDBNull(DBTB2(0).Item("単位数単価3").ToString)) And (Not IsDBNull(DBTB2(0).Item("保険給付率").ToString)) Then
                    i給付単位数_3 = Int(Int(Val(DBTB2(0).Item("給付単位数3").ToString) * Val(DBTB2(0).Item("単位数単価3").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (i列 - 1), 73) = IIf(Len(CStr(i給付単位数_3)) = 6, Left(i給付単位数_3, 1), "")
                    .Cells(52 + 62 * (i列 - 1), 77) = IIf(Len(CStr(i給付単位数_3)) = 6, Mid(i給付単位数_3, 2, 1), IIf(Len(CStr(i給付単位数_3)) = 5, Left(i給付単位数_3, 1), ""))
                    .Cells(52 + 62 * (i列 - 1), 81) = IIf(Len(CStr(i給付単位数_3)) = 6, Mid(i給付単位数_3, 3, 1), IIf(Len(CStr(i給付単位数_3)) = 5, Mid(i給付単位数_3, 2, 1), IIf(Len(CStr(i給付単位数_3)) = 4, Left(i給付単位数_3, 1), "")))
                    .Cells(52 + 62 * (i列 - 1), 85) = IIf(Len(CStr(i給付単位数_3)) = 6, Mid(i給付単位数_3, 4, 1), IIf(Len(CStr(i給付単位数_3)) = 5, Mid(i給付単位数_3, 3, 1), IIf(Len(CStr(i給付単位数_3)) = 4, Mid(i給付単位数_3, 2, 1), IIf(Len(CStr(i給付単位数_3)) = 3, Left(i給付単位数_3, 1), ""))))
                    .Cells(52 + 62 * (i列 - 1), 89) = IIf(Len(CStr(i給付単位数_3)) = 6, Mid(i給付単位数_3, 5, 1), IIf(Len(CStr(i給付単位数_3)) = 5, Mid(i給付単位数_3, 4, 1), IIf(Len(CStr(i給付単位数_3)) = 4, Mid(i給付単位数_3, 3, 1), IIf(Len(CStr(i給付単位数_3)) = 3, Mid(i給付単位数_3, 2, 1), IIf(Len(CStr(i給付単位数_3)) = 2, Left(i給付単位数_3, 1), "")))))
                    .Cells(52 + 62 * (i列 - 1), 93) = IIf(i給付単位数_3 <> 0, VB.Right(i給付単位数_3, 1), "")
                End If
            Next i列

            ' Group 4's benefit amount: the same formula with 給付単位数4 and 単位数単価4, written to
            ' columns 97 to 117.
            For i列 = 1 To 3
                If (Not IsDBNull(DBTB2(0).Item("給付単位数4").ToString)) And (Not IsDBNull(DBTB2(0).Item("単位数単価4").ToString)) And (Not IsDBNull(DBTB2(0).Item("保険給付率").ToString)) Then
                    i給付単位数_4 = Int(Int(Val(DBTB2(0).Item("給付単位数4").ToString) * Val(DBTB2(0).Item("単位数単価4").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (i列 - 1), 97) = IIf(Len(CStr(i給付単位数_4)) = 6, Left(i給付単位数_4, 1), "")
                    .Cells(52 + 62 * (i列 - 1), 101) = IIf(Len(CStr(i給付単位数_4)) = 6, Mid(i給付単位数_4, 2, 1), IIf(Len(CStr(i給付単位数_4)) = 5, Left(i給付単位数_4, 1), ""))
                    .Cells(52 + 62 * (i列 - 1), 105) = IIf(Len(CStr(i給付単位数_4)) = 6, Mid(i給付単位数_4, 3, 1), IIf(Len(CStr(i給付単位数_4)) = 5, Mid(i給付単位数_4, 2, 1), IIf(Len(CStr(i給付単位数_4)) = 4, Left(i給付単位数_4, 1), "")))
                    .Cells(52 + 62 * (i列 - 1), 109) = IIf(Len(CStr(i給付単位数_4)) = 6, Mid(i給付単位数_4, 4, 1), IIf(Len(CStr(i給付単位数_4)) = 5, Mid(i給付単位数_4, 3, 1), IIf(Len(CStr(i給付単位数_4)) = 4, Mid(i給付単位数_4, 2, 1), IIf(Len(CStr(i給付単位数_4)) = 3, Left(i給付単位数_4, 1), ""))))
                    .Cells(52 + 62 * (i列 - 1), 113) = IIf(Len(CStr(i給付単位数_4)) = 6, Mid(i給付単位数_4, 5, 1), IIf(Len(CStr(i給付単位数_4)) = 5, Mid(i給付単位数_4, 4, 1), IIf(Len(CStr(i給付単位数_4)) = 4, Mid(i給付単位数_4, 3, 1), IIf(Len(CStr(i給付単位数_4)) = 3, Mid(i給付単位数_4, 2, 1), IIf(Len(CStr(i給付単位数_4)) = 2, Left(i給付単位数_4, 1), "")))))
                    .Cells(52 + 62 * (i列 - 1), 117) = IIf(i給付単位数_4 <> 0, VB.Right(i給付単位数_4, 1), "")
                End If
            Next i列

            ' Copayments are read as stored, with no arithmetic, and go to row 53 of each copy.
            ' IIf evaluates all its arguments, so each string expression is built even where the
            ' outer condition decides the result. Example: "1234" gives blank, blank, 1, 2, 3, 4.
            For i行 = 1 To 3
                .Cells(53 + 62 * (i行 - 1), 25) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 6, Left(DBTB2(0).Item("利用者負担額1").ToString, 1), ""), "")
                .Cells(53 + 62 * (i行 - 1), 29) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 5, Left(DBTB2(0).Item("利用者負担額1").ToString, 1), "")), "")
                .Cells(53 + 62 * (i行 - 1), 33) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 4, Left(DBTB2(0).Item("利用者負担額1").ToString, 1), ""))), "")
                .Cells(53 + 62 * (i行 - 1), 37) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 3, Left(DBTB2(0).Item("利用者負担額1").ToString, 1), "")))), "")
                .Cells(53 + 62 * (i行 - 1), 41) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額1").ToString, 5, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 3, Mid(DBTB2(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額1").ToString) = 2, Left(DBTB2(0).Item("利用者負担額1").ToString, 1), ""))))), "")
                ' The copayment's last digit is always written, so a stored "0" prints as "0".
                .Cells(53 + 62 * (i行 - 1), 45) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額1").ToString), VB.Right(DBTB2(0).Item("利用者負担額1").ToString, 1), "")
            Next i行

            ' Group 2's copayment goes to columns 49 to 69. An empty stored value leaves all six
            ' cells blank, because every length test fails and Right of an empty string is empty.
            For i行 = 1 To 3
                .Cells(53 + 62 * (i行 - 1), 49) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 6, Left(DBTB2(0).Item("利用者負担額2").ToString, 1), ""), "")
                .Cells(53 + 62 * (i行 - 1), 53) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 5, Left(DBTB2(0).Item("利用者負担額2").ToString, 1), "")), "")
                .Cells(53 + 62 * (i行 - 1), 57) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 4, Left(DBTB2(0).Item("利用者負担額2").ToString, 1), ""))), "")
                .Cells(53 + 62 * (i行 - 1), 61) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 3, Left(DBTB2(0).Item("利用者負担額2").ToString, 1), "")))), "")
                .Cells(53 + 62 * (i行 - 1), 65) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額2").ToString, 5, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 3, Mid(DBTB2(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額2").ToString) = 2, Left(DBTB2(0).Item("利用者負担額2").ToString, 1), ""))))), "")
                .Cells(53 + 62 * (i行 - 1), 69) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額2").ToString), VB.Right(DBTB2(0).Item("利用者負担額2").ToString, 1), "")
            Next i行

            ' Group 3's copayment goes to columns 73 to 93 with the same placement.
            For i行 = 1 To 3
                .Cells(53 + 62 * (i行 - 1), 73) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 6, Left(DBTB2(0).Item("利用者負担額3").ToString, 1), ""), "")
                .Cells(53 + 62 * (i行 - 1), 77) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 5, Left(DBTB2(0).Item("利用者負担額3").ToString, 1), "")), "")
                .Cells(53 + 62 * (i行 - 1), 81) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 4, Left(DBTB2(0).Item("利用者負担額3").ToString, 1), ""))), "")
                .Cells(53 + 62 * (i行 - 1), 85) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 3, Left(DBTB2(0).Item("利用者負担額3").ToString, 1), "")))), "")
                .Cells(53 + 62 * (i行 - 1), 89) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額3").ToString, 5, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 3, Mid(DBTB2(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額3").ToString) = 2, Left(DBTB2(0).Item("利用者負担額3").ToString, 1), ""))))), "")
                .Cells(53 + 62 * (i行 - 1), 93) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額3").ToString), VB.Right(DBTB2(0).Item("利用者負担額3").ToString, 1), "")
            Next i行

            ' Group 4's copayment goes to columns 97 to 117 with the same placement.
            For i行 = 1 To 3
                .Cells(53 + 62 * (i行 - 1), 97) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 6, Left(DBTB2(0).Item("利用者負担額4").ToString, 1), ""), "")
                .Cells(53 + 62 * (i行 - 1), 101) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 5, Left(DBTB2(0).Item("利用者負担額4").ToString, 1), "")), "")
                .Cells(53 + 62 * (i行 - 1), 105) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 4, Left(DBTB2(0).Item("利用者負担額4").ToString, 1), ""))), "")
                .Cells(53 + 62 * (i行 - 1), 109) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 3, Left(DBTB2(0).Item("利用者負担額4").ToString, 1), "")))), "")
                .Cells(53 + 62 * (i行 - 1), 113) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 6, Mid(DBTB2(0).Item("利用者負担額4").ToString, 5, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 5, Mid(DBTB2(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 4, Mid(DBTB2(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 3, Mid(DBTB2(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(DBTB2(0).Item("利用者負担額4").ToString) = 2, Left(DBTB2(0).Item("利用者負担額4").ToString, 1), ""))))), "")
                .Cells(53 + 62 * (i行 - 1), 117) = IIf(Not IsDBNull(DBTB2(0).Item("利用者負担額4").ToString), VB.Right(DBTB2(0).Item("利用者負担額4").ToString, 1), "")
            Next i行

            ' Row 54 of each copy holds its public claim. Each pass picks one branch by block
            ' number, so block 1 reads a stored claim and blocks 2 and 3 compute theirs.
            For i行 = 1 To 3
                If i行 = 1 Then
                    ' Not applies to the whole comparison, so the branch runs whenever the box
                    ' holds any text, including spaces.
                    If Not (利用者登録.txt公費1受給者番号.Text) = "" Then
                        ' Block 1's stored claim is written only when fund 1 has a recipient
                        ' number and its payer number starts with one of these two-digit codes.
                        ' The two characters are compared as numbers, and a non-numeric prefix
                        ' throws InvalidCastException.
                        If Left(利用者登録.txt公費1負担者番号.Text, 2) = 21 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 15 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 86 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 51 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 58 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 81 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 25 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 12 Then
                            ' If the recipient number is empty or the payer prefix is not one of
                            ' the listed codes, block 1's row 54, columns 25 to 45, keeps the
                            ' template contents.
                            If Not IsDBNull(DBTB2(0).Item("公費請求額11").ToString) Then
                                .Cells(54 + 62 * (i行 - 1), 25) = IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 6, Left(DBTB2(0).Item("公費請求額11").ToString, 1), "")
                                .Cells(54 + 62 * (i行 - 1), 29) = IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 6, Mid(DBTB2(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 5, Left(DBTB2(0).Item("公費請求額11").ToString, 1), ""))
                                .Cells(54 + 62 * (i行 - 1), 33) = IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 6, Mid(DBTB2(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 5, Mid(DBTB2(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 4, Left(DBTB2(0).Item("公費請求額11").ToString, 1), "")))
                                .Cells(54 + 62 * (i行 - 1), 37) = IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 6, Mid(DBTB2(0).Item("公費請求額11").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 5, Mid(DBTB2(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 4, Mid(DBTB2(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 3, Left(DBTB2(0).Item("公費請求額11").ToString, 1), ""))))
                                .Cells(54 + 62 * (i行 - 1), 41) = IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 6, Mid(DBTB2(0).Item("公費請求額11").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 5, Mid(DBTB2(0).Item("公費請求額11").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 4, Mid(DBTB2(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 3, Mid(DBTB2(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額11").ToString) = 2, Left(DBTB2(0).Item("公費請求額11").ToString, 1), "")))))
                                ' A stored "0" blanks the last cell. With length 1 the other five
                                ' cells are blank too, so a zero claim prints nothing.
                                .Cells(54 + 62 * (i行 - 1), 45) = IIf(DBTB2(0).Item("公費請求額11").ToString = 0, "", VB.Right(DBTB2(0).Item("公費請求額11").ToString, 1))
                            End If
                        End If
                    End If
                End If
                If i行 = 2 Then
                    ' Block 2's computed claim is written only when the 利用者登録 form has a fund 2
                    ' recipient number.
                    If Not (利用者登録.txt公費2受給者番号.Text) = "" Then
                        If Not IsDBNull(DBTB2(0).Item("公費請求額21").ToString) Then
                            ' Fund 2's claim for block 2 is computed here rather than read from
                            ' 公費請求額21; the stored column is only checked before the computation.
                            ' The formula uses group 1's units and unit price: units × price −
                            ' the insurance claim, Int(Int(units × price) × insurance rate / 100) −
                            ' units × price × (fund 2 rate − insurance rate) / 100. Int floors the
                            ' result, so 9360.6 gives 9360 and −0.4 gives −1. A negative result keeps
                            ' its minus sign as a character, which takes up one of the six digit cells.
                            i公費請求額_21 = Int(DBTB2(0).Item("給付単位数1").ToString * DBTB2(0).Item("単位数単価1").ToString - Int(Int(Val(DBTB2(0).Item("給付単位数1").ToString) * Val(DBTB2(0).Item("単位数単価1").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100) - DBTB2(0).Item("給付単位数1").ToString * DBTB2(0).Item("単位数単価1").ToString * (Val(DBTB2(0).Item("公費2給付率").ToString) - Val(DBTB2(0).Item("保険給付率").ToString)) / 100)
                            ' The leading cell copies the first character of the stored 公費請求額21
                            ' text when the computed value has six characters, and the other five
                            ' cells come from i公費請求額_21. In the formula, the terms multiplied
                            ' without Val convert the column text straight to Double, so
                            ' non-numeric text there throws InvalidCastException instead of
                            ' reading as 0. Example: 1000 units at 11.4 with rates 90 and 95 gives
                            ' 11400 − 10260 − 570 = 570, written as blank, blank, blank, 5, 7, 0.
                            .Cells(54 + 62 * (i行 - 1), 25) = IIf(Len(CStr(i公費請求額_21)) = 6, Left(DBTB2(0).Item("公費請求額21").ToString, 1), "")
                            .Cells(54 + 62 * (i行 - 1), 29) = IIf(Len(CStr(i公費請求額_21)) = 6, Mid(i公費請求額_21, 2, 1), IIf(Len(CStr(i公費請求額_21)) = 5, Left(i公費請求額_21, 1), ""))
                            .Cells(54 + 62 * (i行 - 1), 33) = IIf(Len(CStr(i公費請求額_21)) = 6, Mid(i公費請求額_21, 3, 1), IIf(Len(CStr(i公費請求額_21)) = 5, Mid(i公費請求額_21, 2, 1), IIf(Len(CStr(i公費請求額_21)) = 4, Left(i公費請求額_21, 1), "")))
                            .Cells(54 + 62 * (i行 - 1), 37) = IIf(Len(CStr(i公費請求額_21)) = 6, Mid(i公費請求額_21, 4, 1), IIf(Len(CStr(i公費請求額_21)) = 5, Mid(i公費請求額_21, 3, 1), IIf(Len(CStr(i公費請求額_21)) = 4, Mid(i公費請求額_21, 2, 1), IIf(Len(CStr(i公費請求額_21)) = 3, Left(i公費請求額_21, 1), ""))))
                            .Cells(54 + 62 * (i行 - 1), 41) = IIf(Len(CStr(i公費請求額_21)) = 6, Mid(i公費請求額_21, 5, 1), IIf(Len(CStr(i公費請求額_21)) = 5, Mid(i公費請求額_21, 4, 1), IIf(Len(CStr(i公費請求額_21)) = 4, Mid(i公費請求額_21, 3, 1), IIf(Len(CStr(i公費請求額_21)) = 3, Mid(i公費請求額_21, 2, 1), IIf(Len(CStr(i公費請求額_21)) = 2, Left(i公費請求額_21, 1), "")))))
                            ' A result of 0 blanks this last cell as well. For example, rates of
                            ' 90 and 100 give 11400 − 10260 − 1140 = 0, and all six cells stay
                            ' empty.
                            .Cells(54 + 62 * (i行 - 1), 45) = IIf(i公費請求額_21 = 0, "", VB.Right(i公費請求額_21, 1))
                        End If
                    End If
                End If
                If i行 = 3 Then
                    ' Block 3 is also gated on the fund 2 recipient number box, and it then checks
                    ' the 公費請求額31 column.
                    If Not (利用者登録.txt公費2受給者番号.Text) = "" Then
                        If Not IsDBNull(DBTB2(0).Item("公費請求額31").ToString) Then
                            ' Same formula as block 2, using 公費3給付率 in place of fund 2's rate.
                            i公費請求額_31 = Int(DBTB2(0).Item("給付単位数1").ToString * DBTB2(0).Item("単位数単価1").ToString - Int(Int(Val(DBTB2(0).Item("給付単位数1").ToString) * Val(DBTB2(0).Item("単位数単価1").ToString)) * Val(DBTB2(0).Item("保険給付率").ToString) / 100) - DBTB2(0).Item("給付単位数1").ToString * DBTB2(0).Item("単位数単価1").ToString * (Val(DBTB2(0).Item("公費3給付率").ToString) - Val(DBTB2(0).Item("保険給付率").ToString)) / 100)
                            ' As in block 2, the leading cell reads the stored 公費請求額21 text when
                            ' the result has six characters. Example: with 公費3給付率 empty, Val gives
                            ' 0, so the claim is 11400 − 10260 + 10260 = 11400, written as blank,
                            ' 1, 1, 4, 0, 0.
                            .Cells(54 + 62 * (i行 - 1), 25) = IIf(Len(CStr(i公費請求額_31)) = 6, Left(DBTB2(0).Item("公費請求額21").ToString, 1), "")
                            .Cells(54 + 62 * (i行 - 1), 29) = IIf(Len(CStr(i公費請求額_31)) = 6, Mid(i公費請求額_31, 2, 1), IIf(Len(CStr(i公費請求額_31)) = 5, Left(i公費請求額_31, 1), ""))
                            .Cells(54 + 62 * (i行 - 1), 33) = IIf(Len(CStr(i公費請求額_31)) = 6, Mid(i公費請求額_31, 3, 1), IIf(Len(CStr(i公費請求額_31)) = 5, Mid(i公費請求額_31, 2, 1), IIf(Len(CStr(i公費請求額_31)) = 4, Left(i公費請求額_31, 1), "")))
                            .Cells(54 + 62 * (i行 - 1), 37) = IIf(Len(CStr(i公費請求額_31)) = 6, Mid(i公費請求額_31, 4, 1), IIf(Len(CStr(i公費請求額_31)) = 5, Mid(i公費請求額_31, 3, 1), IIf(Len(CStr(i公費請求額_31)) = 4, Mid(i公費請求額_31, 2, 1), IIf(Len(CStr(i公費請求額_31)) = 3, Left(i公費請求額_31, 1), ""))))
                            .Cells(54 + 62 * (i行 - 1), 41) = IIf(Len(CStr(i公費請求額_31)) = 6, Mid(i公費請求額_31, 5, 1), IIf(Len(CStr(i公費請求額_31)) = 5, Mid(i公費請求額_31, 4, 1), IIf(Len(CStr(i公費請求額_31)) = 4, Mid(i公費請求額_31, 3, 1), IIf(Len(CStr(i公費請求額_31)) = 3, Mid(i公費請求額_31, 2, 1), IIf(Len(CStr(i公費請求額_31)) = 2, Left(i公費請求額_31, 1), "")))))
                            ' Zero prints as a blank last cell. A negative result keeps its minus
                            ' sign as the first character of the text, so the sign takes one of
                            ' the digit positions.
                            .Cells(54 + 62 * (i行 - 1), 45) = IIf(i公費請求額_31 = 0, "", VB.Right(i公費請求額_31, 1))
                        End If
                    End If
                End If
            Next i行

            ' Fund 2's stored claim fills block 1's second group, columns 49 to 69.
            For i行 = 1 To 3
                ' Block 1's second claim group is written from the stored column, and unlike block
                ' 1's first group it does not depend on the 利用者登録 boxes.
                If i行 = 1 Then
                    If Not IsDBNull(DBTB2(0).Item("公費請求額12").ToString) Then
                        .Cells(54 + 62 * (i行 - 1), 49) = IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 6, Left(DBTB2(0).Item("公費請求額12").ToString, 1), "")
                        .Cells(54 + 62 * (i行 - 1), 53) = IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 6, Mid(DBTB2(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 5, Left(DBTB2(0).Item("公費請求額12").ToString, 1), ""))
                        .Cells(54 + 62 * (i行 - 1), 57) = IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 6, Mid(DBTB2(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 5, Mid(DBTB2(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 4, Left(DBTB2(0).Item("公費請求額12").ToString, 1), "")))
                        .Cells(54 + 62 * (i行 - 1), 61) = IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 6, Mid(DBTB2(0).Item("公費請求額12").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 5, Mid(DBTB2(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 4, Mid(DBTB2(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 3, Left(DBTB2(0).Item("公費請求額12").ToString, 1), ""))))
                        .Cells(54 + 62 * (i行 - 1), 65) = IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 6, Mid(DBTB2(0).Item("公費請求額12").ToString, 5, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 5, Mid(DBTB2(0).Item("公費請求額12").ToString, 4, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 4, Mid(DBTB2(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 3, Mid(DBTB2(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(DBTB2(0).Item("公費請求額12").ToString) = 2, Left(DBTB2(0).Item("公費請求額12").ToString, 1), "")))))
                        .Cells(54 + 62 * (i行 - 1), 69) = IIf(DBTB2(0).Item("公費請求額12").ToString = 0, "", VB.Right(DBTB2(0).Item("公費請求額12").ToString, 1))
                    End If
                End If
                If i行 = 2 Then
                    ' Int(group 2 public units × group 2 unit price × (fund 2 rate − insurance
                    ' rate) / 100) − group 2 copayment. Val stops at the first non-digit, so "90%"
                    ' reads as 90. Example: 1000 × 11.4 × (100 − 90) / 100 = 1140, and a copayment
                    ' of 0 leaves 1140. A blank column counts as 0.
                    i公費請求額_2 = Int(Val(DBTB2(0).Item("公費分単位数12").ToString) * Val(DBTB2(0).Item("単位数単価2").ToString) * (Val(DBTB2(0).Item("公費2給付率").ToString) - Val(DBTB2(0).Item("保険給付率").ToString)) / 100) - Val(DBTB2(0).Item("利用者負担額2").ToString)
                    ' This loop runs after the previous one, so block 2's columns 25 to 45 end up
                    ' holding i公費請求額_2. Every one of the six cells is assigned a digit or a blank,
                    ' which replaces whatever the earlier pass wrote. No recipient-number check is
                    ' made here. Example: 500 × 10.9 × (100 − 90) / 100 = 545, minus a copayment
                    ' of "100", gives 445, written as blank, blank, blank, 4, 4, 5.
                    .Cells(54 + 62 * (i行 - 1), 25) = IIf(Len(CStr(i公費請求額_2)) = 6, Left(i公費請求額_2, 1), "")
                    .Cells(54 + 62 * (i行 - 1), 29) = IIf(Len(CStr(i公費請求額_2)) = 6, Mid(i公費請求額_2, 2, 1), IIf(Len(CStr(i公費請求額_2)) = 5, Left(i公費請求額_2, 1), ""))
                    .Cells(54 + 62 * (i行 - 1), 33) = IIf(Len(CStr(i公費請求額_2)) = 6, Mid(i公費請求額_2, 3, 1), IIf(Len(CStr(i公費請求額_2)) = 5, Mid(i公費請求額_2, 2, 1), IIf(Len(CStr(i公費請求額_2)) = 4, Left(i公費請求額_2, 1), "")))
                    .Cells(54 + 62 * (i行 - 1), 37) = IIf(Len(CStr(i公費請求額_2)) = 6, Mid(i公費請求額_2, 4, 1), IIf(Len(CStr(i公費請求額_2)) = 5, Mid(i公費請求額_2, 3, 1), IIf(Len(CStr(i公費請求額_2)) = 4, Mid(i公費請求額_2, 2, 1), IIf(Len(CStr(i公費請求額_2)) = 3, Left(i公費請求額_2, 1), ""))))
                    .Cells(54 + 62 * (i行 - 1), 41) = IIf(Len(CStr(i公費請求額_2)) = 6, Mid(i公費請求額_2, 5, 1), IIf(Len(CStr(i公費請求額_2)) = 5, Mid(i公費請求額_2, 4, 1), IIf(Len(CStr(i公費請求額_2)) = 4, Mid(i公費請求額_2, 3, 1), IIf(Len(CStr(i公費請求額_2)) = 3, Mid(i公費請求額_2, 2, 1), IIf(Len(CStr(i公費請求額_2)) = 2, Left(i公費請求額_2, 1), "")))))
                    ' A zero result leaves the last cell blank, as in the other computed groups.
                    .Cells(54 + 62 * (i行 - 1), 45) = IIf(i公費請求額_2 = 0, "", VB.Right(i公費請求額_2, 1))
                End If
            Next i行

        End With

        ' With alerts off, SaveAs replaces the existing file at the same path without asking
        ' whether to overwrite it.
        myExcel2.DisplayAlerts = False

        ' Version is a string such as "12.0" and is compared as a number. Below 12 the workbook is
        ' not saved.
        If myExcel2.Version >= 12 Then
            ' SpecialFolder.Personal is the user's Documents folder. The file name matches the
            ' copy that was opened.
            Myファイル = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs is given only a path, so the saved file takes the same name as the workbook
            ' that was opened.
            myExcel2.ActiveWorkbook.SaveAs(Myファイル)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the active workbook is the Documents file, so SaveChanges writes to
            ' that file.
            myExcel2.ActiveWorkbook.Close(SaveChanges:=True)
        End If

        ' DisplayAlerts is restored only on the normal path. The Finally block turns it off again
        ' either way before quitting.
        myExcel2.DisplayAlerts = True
        Finally
            ' With alerts off, Quit closes the instance without asking to save. When the Version
            ' branch was skipped or an error occurred, the unsaved edits are dropped.
            myExcel2.DisplayAlerts = False
            ' Quit runs before MRComObject is given the application object, so Excel is told to
            ' close while the reference is still held.
            myExcel2.Quit()
            MRComObject(myExcel2)
        End Try

    End Sub

End Module
