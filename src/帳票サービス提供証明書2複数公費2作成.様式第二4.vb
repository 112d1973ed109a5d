' Fills an existing Excel form for one user and month from a single Access record, then saves it
' again under the same name in Documents. The month, reference number and user name come from
' controls on the 提供サービス_実績フォロー form. The recipient-number boxes on the 利用者登録 form decide whether
' each fund's claim total is written. Data moves from an OleDb query into a DataTable, and each
' field is read from its first row and split into one-digit cells on a single worksheet. Excel
' runs as a separate COM process, and the Finally block quits it even when filling fails.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書2複数公費2作成

    ''' <summary>
    ''' Fills both copies of the certificate for the selected user and month and saves the result to
    ''' Documents. Each copy sits 62 rows below the last, so a copy-1 row r is r + 62 in copy 2. The
    ''' loops below only write fields, and later blocks read cells written by earlier ones, so keep
    ''' their order.
    ''' </summary>
    Public Sub 様式第二4()
        Dim objConnection As System.Data.OleDb.OleDbConnection
        Dim objAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim objTable As System.Data.DataTable
        ' xlApp, xlBooks, xlBook, xlSheets and xlSheet form a chain from the Excel instance down
        ' to the one sheet that gets filled, and each is taken from the one before it.
        Dim xlApp As Microsoft.Office.Interop.excel.Application
        Dim xlBooks As Microsoft.Office.Interop.excel.Workbooks
        Dim xlBook As Microsoft.Office.Interop.excel.Workbook
        ' FileName is used only to open the workbook. The save path further down is rebuilt from
        ' the same two form controls instead of reusing it.
        Dim FileName As String
        Dim xlSheet As Microsoft.Office.Interop.excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.excel.Sheets
        ' myA is the copy index in every loop below. A value of 1 addresses the upper copy with a
        ' row offset of 0, and 2 addresses the lower copy with an offset of 62 * (2 - 1) = 62.
        Dim myA As Integer, myB As Integer, myK As Integer
        ' 公費請求額1 and 公費請求額2 are not read from the record. They are derived below from units, unit
        ' price and two benefit rates, and they are written only into copy 2.
        Dim 公費請求額1 As Integer
        Dim 公費請求額2 As Integer
        Dim 公費請求額3 As Integer
        Dim 公費請求額4 As Integer
        ' Holds a1 + a2 + a3 + a4 for one fund at a time. The fund 2 pass overwrites it, so
        ' nothing after that pass can read fund 1's total.
        Dim 公費請求額合計 As Integer
        Dim 公費分利用者支払額1 As Integer
        Dim 公費分利用者支払額2 As Integer
        Dim 公費分利用者支払額3 As Integer
        Dim 公費分利用者支払額4 As Integer
        Dim 保険請求額合計 As Integer
        Dim 利用者負担額合計 As Integer
        Dim 軽減後負担額合計 As Integer
        Dim 公費分本人負担合計 As Integer
        ' a1 to a4 are the four parts of a fund's claim total. Each pass sets all four before
        ' summing, so fund 1's values do not carry into fund 2's total while fund 2's recipient
        ' number is filled in.
        Dim a1 As Integer
        Dim a2 As Integer
        Dim a3 As Integer
        Dim a4 As Integer
        Dim a5 As Integer
        Dim a6 As Integer
        Dim i5 As Integer
        Dim i6 As Integer
        Dim i7 As Integer
        Dim i8 As Integer
        Dim i9 As Integer

        ' A new Excel process is started for each call, separate from any Excel the user already
        ' has open. It is created before Try, so a failure here leaves nothing for the Finally
        ' block to quit.
        xlApp = New Microsoft.Office.Interop.excel.Application
        Try
        ' A freshly created instance has no open books, so the Open below adds the only workbook
        ' in this collection.
        xlBooks = xlApp.Workbooks
        ' The workbook must already exist at this path, named after the selected user and month.
        ' Open raises an error if it does not. It is opened writable because it is edited and then
        ' saved back.
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The path is built from the name and month exactly as they appear on the form. A
        ' character that is not allowed in a file name therefore makes Open fail.
        xlBook = xlBooks.Open(FileName, , False)
        ' Worksheets leaves out chart sheets, so Item(1) below is the first worksheet even if a
        ' chart sheet comes before it in the tabs.
        xlSheets = xlBook.Worksheets
        ' Every cell written below lands on this one sheet, and both copies of the form share it.
        xlSheet = xlSheets.Item(1)
        ' The new Excel instance stays hidden for the whole run.
        xlApp.Visible = False

        xlApp.Visible = False
        ' The Jet 4.0 OLE DB provider is 32-bit only, so the process must run as 32-bit to open
        ' this database.
        objConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")  ' おまじない
        ' The connection stays open through Fill and until the Close after saving, so the database
        ' file must be reachable at this fixed path for the whole run.
        objConnection.Open() ' おまじない
        ' OleDb binds ? placeholders by position and ignores parameter names. The two AddWithValue
        ' calls must stay in the same order as the placeholders.
        objAdapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", objConnection)
        ' The month is passed as the combo box's displayed text, with no conversion.
        objAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number and ignores the rest, so "12abc" gives 12 and non-numeric
        ' text gives 0.
        objAdapter.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' Fill adds columns named after the query's fields, and that is what lets the code below
        ' index Rows(0) by column name.
        objTable = New System.Data.DataTable ' おまじない
        ' Everything below reads only Rows(0). At least one row must match, and any further
        ' matching rows are ignored.
        objAdapter.Fill(objTable) ' おまじない

        ' Amounts are spread over six boxes four columns apart, right-aligned by string length.
        ' For example, 1234 leaves two blank boxes and then 1, 2, 3, 4. A minus sign takes a box,
        ' so -123 fills the last four boxes with -, 1, 2, 3. A value longer than six characters
        ' leaves the first five boxes blank and shows only its last digit.
        With xlSheet
            '(1)
            For myA = 1 To 2
                ' Copy 1 takes the stored 公費請求額3 in row 54, columns 73 to 93. Copy 2 takes the
                ' amount computed below in row 116, columns 25 to 45.
                If myA = 1 Then
                    ' Each box reads the field again through ToString. A DBNull value becomes an
                    ' empty string of length 0, so none of the length tests match and the leading
                    ' boxes get blank.
                    If Not IsDBNull(objTable.Rows(0)("公費請求額13").ToString) Then
                        ' The six boxes for this field start at column 73 and step by 4 up to 93.
                        ' The first box is filled only for a six-character value: 123456 puts 1
                        ' here and 2, 3, 4, 5, 6 in the next five.
                        .Cells(54 + (62 * (myA - 1)), 73).Value = IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 6, Left(objTable.Rows(0)("公費請求額13").ToString, 1), "")
                        ' IIf evaluates every argument before it chooses one, so each nested Mid
                        ' runs even for a shorter string. Mid returns an empty string when its
                        ' start lies past the end, so the branches that are not taken raise no
                        ' error.
                        .Cells(54 + (62 * (myA - 1)), 77).Value = IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 6, Mid(objTable.Rows(0)("公費請求額13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 5, Left(objTable.Rows(0)("公費請求額13").ToString, 1), ""))
                        .Cells(54 + (62 * (myA - 1)), 81).Value = IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 6, Mid(objTable.Rows(0)("公費請求額13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 5, Mid(objTable.Rows(0)("公費請求額13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 4, Left(objTable.Rows(0)("公費請求額13").ToString, 1), "")))
                        .Cells(54 + (62 * (myA - 1)), 85).Value = IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 6, Mid(objTable.Rows(0)("公費請求額13").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 5, Mid(objTable.Rows(0)("公費請求額13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 4, Mid(objTable.Rows(0)("公費請求額13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 3, Left(objTable.Rows(0)("公費請求額13").ToString, 1), ""))))
                        .Cells(54 + (62 * (myA - 1)), 89).Value = IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 6, Mid(objTable.Rows(0)("公費請求額13").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 5, Mid(objTable.Rows(0)("公費請求額13").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 4, Mid(objTable.Rows(0)("公費請求額13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 3, Mid(objTable.Rows(0)("公費請求額13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額13").ToString) = 2, Left(objTable.Rows(0)("公費請求額13").ToString, 1), "")))))
                        ' The string is compared with the number 0 after conversion. A zero amount
                        ' therefore leaves this last box blank as well, and the field shows no
                        ' digits at all.
                        .Cells(54 + (62 * (myA - 1)), 93).Value = IIf(objTable.Rows(0)("公費請求額13").ToString = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("公費請求額13").ToString, 1))
                    End If
                End If
                ' Worked example: 公費分単位数13 = 1000, 単位数単価3 = 10.5, 公費2給付率 = 100 and 保険給付率 = 90 give
                ' Int(1000 * 10.5 * 10 / 100) = 1050. With 利用者負担額3 = 300 the result is 750. Val
                ' turns blank or non-numeric text into 0, and Int rounds down before the burden is
                ' subtracted.
                If myA = 2 Then
                    公費請求額1 = Int(Val(objTable.Rows(0)("公費分単位数13").ToString) * Val(objTable.Rows(0)("単位数単価3").ToString) * (Val(objTable.Rows(0)("公費2給付率").ToString) - Val(objTable.Rows(0)("保険給付率").ToString)) / 100) - Val(objTable.Rows(0)("利用者負担額3").ToString)
                    ' Left and Mid take the Integer and convert it to the same text that CStr
                    ' produces. The length tests and the extracted characters therefore work on
                    ' the same string.
                    .Cells(54 + (62 * (myA - 1)), 25).Value = IIf(Len(CStr(公費請求額1)) = 6, Left(公費請求額1, 1), "")
                    .Cells(54 + (62 * (myA - 1)), 29).Value = IIf(Len(CStr(公費請求額1)) = 6, Mid(公費請求額1, 2, 1), IIf(Len(CStr(公費請求額1)) = 5, Left(公費請求額1, 1), ""))
                    .Cells(54 + (62 * (myA - 1)), 33).Value = IIf(Len(CStr(公費請求額1)) = 6, Mid(公費請求額1, 3, 1), IIf(Len(CStr(公費請求額1)) = 5, Mid(公費請求額1, 2, 1), IIf(Len(CStr(公費請求額1)) = 4, Left(公費請求額1, 1), "")))
                    .Cells(54 + (62 * (myA - 1)), 37).Value = IIf(Len(CStr(公費請求額1)) = 6, Mid(公費請求額1, 4, 1), IIf(Len(CStr(公費請求額1)) = 5, Mid(公費請求額1, 3, 1), IIf(Len(CStr(公費請求額1)) = 4, Mid(公費請求額1, 2, 1), IIf(Len(CStr(公費請求額1)) = 3, Left(公費請求額1, 1), ""))))
                    .Cells(54 + (62 * (myA - 1)), 41).Value = IIf(Len(CStr(公費請求額1)) = 6, Mid(公費請求額1, 5, 1), IIf(Len(CStr(公費請求額1)) = 5, Mid(公費請求額1, 4, 1), IIf(Len(CStr(公費請求額1)) = 4, Mid(公費請求額1, 3, 1), IIf(Len(CStr(公費請求額1)) = 3, Mid(公費請求額1, 2, 1), IIf(Len(CStr(公費請求額1)) = 2, Left(公費請求額1, 1), "")))))
                    ' This last box tests the number, not its text. A value of 0 blanks it, while
                    ' 7 puts 7 here and leaves the five boxes before it blank because its length
                    ' is 1.
                    .Cells(54 + (62 * (myA - 1)), 45).Value = IIf(公費請求額1 = 0, "", Microsoft.VisualBasic.Right(公費請求額1, 1))
                End If
            Next
            ' This loop has the same two-copy shape as the one above but uses the fourth amount.
            ' Copy 1 shows the stored 公費請求額14, and copy 2 gets a freshly computed value.
            For myA = 1 To 2
                If myA = 1 Then
                    If Not IsDBNull(objTable.Rows(0)("公費請求額14").ToString) Then
                        ' The stored value goes to columns 97 to 117 of row 54. For 2500 the six
                        ' boxes read blank, blank, 2, 5, 0, 0.
                        .Cells(54 + (62 * (myA - 1)), 97).Value = IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 6, Left(objTable.Rows(0)("公費請求額14").ToString, 1), "")
                        .Cells(54 + (62 * (myA - 1)), 101).Value = IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 6, Mid(objTable.Rows(0)("公費請求額14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 5, Left(objTable.Rows(0)("公費請求額14").ToString, 1), ""))
                        .Cells(54 + (62 * (myA - 1)), 105).Value = IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 6, Mid(objTable.Rows(0)("公費請求額14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 5, Mid(objTable.Rows(0)("公費請求額14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 4, Left(objTable.Rows(0)("公費請求額14").ToString, 1), "")))
                        .Cells(54 + (62 * (myA - 1)), 109).Value = IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 6, Mid(objTable.Rows(0)("公費請求額14").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 5, Mid(objTable.Rows(0)("公費請求額14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 4, Mid(objTable.Rows(0)("公費請求額14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 3, Left(objTable.Rows(0)("公費請求額14").ToString, 1), ""))))
                        .Cells(54 + (62 * (myA - 1)), 113).Value = IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 6, Mid(objTable.Rows(0)("公費請求額14").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 5, Mid(objTable.Rows(0)("公費請求額14").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 4, Mid(objTable.Rows(0)("公費請求額14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 3, Mid(objTable.Rows(0)("公費請求額14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費請求額14").ToString) = 2, Left(objTable.Rows(0)("公費請求額14").ToString, 1), "")))))
                        ' This is the only write to row 54, column 117 before the fund 1 total
                        ' reads that cell further down.
                        .Cells(54 + (62 * (myA - 1)), 117).Value = IIf(objTable.Rows(0)("公費請求額14").ToString = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("公費請求額14").ToString, 1))
                    End If
                End If
                ' These are the same cells of row 116 that the 公費請求額1 block writes. Because this
                ' loop runs later, the value from 公費請求額2 is what remains there.
                If myA = 2 Then
                    公費請求額2 = Int(Val(objTable.Rows(0)("公費分単位数14").ToString) * Val(objTable.Rows(0)("単位数単価4").ToString) * (Val(objTable.Rows(0)("公費2給付率").ToString) - Val(objTable.Rows(0)("保険給付率").ToString)) / 100) - Val(objTable.Rows(0)("利用者負担額4").ToString)
                    ' Same formula with the fourth-slot fields: 公費分単位数14 * 単位数単価4 * (公費2給付率 -
                    ' 保険給付率) / 100, rounded down, minus 利用者負担額4. Both rates are shared with
                    ' 公費請求額1. A negative result such as -45 shows as blank, blank, blank, -, 4, 5.
                    .Cells(54 + (62 * (myA - 1)), 25).Value = IIf(Len(CStr(公費請求額2)) = 6, Left(公費請求額2, 1), "")
                    .Cells(54 + (62 * (myA - 1)), 29).Value = IIf(Len(CStr(公費請求額2)) = 6, Mid(公費請求額2, 2, 1), IIf(Len(CStr(公費請求額2)) = 5, Left(公費請求額2, 1), ""))
                    .Cells(54 + (62 * (myA - 1)), 33).Value = IIf(Len(CStr(公費請求額2)) = 6, Mid(公費請求額2, 3, 1), IIf(Len(CStr(公費請求額2)) = 5, Mid(公費請求額2, 2, 1), IIf(Len(CStr(公費請求額2)) = 4, Left(公費請求額2, 1), "")))
                    .Cells(54 + (62 * (myA - 1)), 37).Value = IIf(Len(CStr(公費請求額2)) = 6, Mid(公費請求額2, 4, 1), IIf(Len(CStr(公費請求額2)) = 5, Mid(公費請求額2, 3, 1), IIf(Len(CStr(公費請求額2)) = 4, Mid(公費請求額2, 2, 1), IIf(Len(CStr(公費請求額2)) = 3, Left(公費請求額2, 1), ""))))
                    .Cells(54 + (62 * (myA - 1)), 41).Value = IIf(Len(CStr(公費請求額2)) = 6, Mid(公費請求額2, 5, 1), IIf(Len(CStr(公費請求額2)) = 5, Mid(公費請求額2, 4, 1), IIf(Len(CStr(公費請求額2)) = 4, Mid(公費請求額2, 3, 1), IIf(Len(CStr(公費請求額2)) = 3, Mid(公費請求額2, 2, 1), IIf(Len(CStr(公費請求額2)) = 2, Left(公費請求額2, 1), "")))))
                    .Cells(54 + (62 * (myA - 1)), 45).Value = IIf(公費請求額2 = 0, "", Microsoft.VisualBasic.Right(公費請求額2, 1))
                End If
            Next

            '(2)
            For myA = 1 To 2
                ' This loop has no myA branch, so both copies, rows 55 and 117, get the same
                ' value.
                If Not IsDBNull(objTable.Rows(0)("公費分本人負担11").ToString) Then
                    ' The four personal-burden fields share row 55 of each copy, in blocks of six
                    ' boxes starting at columns 25, 49, 73 and 97. For 120000, all six boxes here
                    ' get 1, 2, 0, 0, 0, 0.
                    .Cells(55 + (62 * (myA - 1)), 25).Value = IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 6, Left(objTable.Rows(0)("公費分本人負担11").ToString, 1), "")
                    .Cells(55 + (62 * (myA - 1)), 29).Value = IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 5, Left(objTable.Rows(0)("公費分本人負担11").ToString, 1), ""))
                    .Cells(55 + (62 * (myA - 1)), 33).Value = IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 4, Left(objTable.Rows(0)("公費分本人負担11").ToString, 1), "")))
                    .Cells(55 + (62 * (myA - 1)), 37).Value = IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 3, Left(objTable.Rows(0)("公費分本人負担11").ToString, 1), ""))))
                    .Cells(55 + (62 * (myA - 1)), 41).Value = IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 3, Mid(objTable.Rows(0)("公費分本人負担11").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担11").ToString) = 2, Left(objTable.Rows(0)("公費分本人負担11").ToString, 1), "")))))
                    ' There is no zero test on this last box, so a zero amount shows a single 0
                    ' here. The fields that have the test stay blank instead.
                    .Cells(55 + (62 * (myA - 1)), 45) = Microsoft.VisualBasic.Right(objTable.Rows(0)("公費分本人負担11").ToString, 1)
                End If
            Next
            For myA = 1 To 2
                If Not IsDBNull(objTable.Rows(0)("公費分本人負担12").ToString) Then
                    ' Second block, columns 49 to 69. A value of 2500 leaves 49 and 53 blank and
                    ' writes 2, 5, 0, 0.
                    .Cells(55 + (62 * (myA - 1)), 49).Value = IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 6, Left(objTable.Rows(0)("公費分本人負担12").ToString, 1), "")
                    .Cells(55 + (62 * (myA - 1)), 53).Value = IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 5, Left(objTable.Rows(0)("公費分本人負担12").ToString, 1), ""))
                    .Cells(55 + (62 * (myA - 1)), 57).Value = IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 4, Left(objTable.Rows(0)("公費分本人負担12").ToString, 1), "")))
                    .Cells(55 + (62 * (myA - 1)), 61).Value = IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 3, Left(objTable.Rows(0)("公費分本人負担12").ToString, 1), ""))))
                    .Cells(55 + (62 * (myA - 1)), 65).Value = IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 3, Mid(objTable.Rows(0)("公費分本人負担12").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担12").ToString) = 2, Left(objTable.Rows(0)("公費分本人負担12").ToString, 1), "")))))
                    ' Here the text is compared with 0 as a number, so the field must hold numeric
                    ' text. A zero burden leaves every box of this block blank, unlike the first
                    ' block.
                    .Cells(55 + (62 * (myA - 1)), 69).Value = IIf(objTable.Rows(0)("公費分本人負担12").ToString = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("公費分本人負担12").ToString, 1))
                End If
            Next
            For myA = 1 To 2
                If Not IsDBNull(objTable.Rows(0)("公費分本人負担13").ToString) Then
                    ' Third block, columns 73 to 93, filled the same way from 公費分本人負担13 into both
                    ' copies.
                    .Cells(55 + (62 * (myA - 1)), 73).Value = IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 6, Left(objTable.Rows(0)("公費分本人負担13").ToString, 1), "")
                    .Cells(55 + (62 * (myA - 1)), 77).Value = IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 5, Left(objTable.Rows(0)("公費分本人負担13").ToString, 1), ""))
                    .Cells(55 + (62 * (myA - 1)), 81).Value = IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 4, Left(objTable.Rows(0)("公費分本人負担13").ToString, 1), "")))
                    .Cells(55 + (62 * (myA - 1)), 85).Value = IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 3, Left(objTable.Rows(0)("公費分本人負担13").ToString, 1), ""))))
                    .Cells(55 + (62 * (myA - 1)), 89).Value = IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 3, Mid(objTable.Rows(0)("公費分本人負担13").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担13").ToString) = 2, Left(objTable.Rows(0)("公費分本人負担13").ToString, 1), "")))))
                    ' Same zero test as column 69. A value of 0 blanks this box, while 30 leaves
                    ' the boxes up to 85 blank, puts 3 at 89 and 0 here.
                    .Cells(55 + (62 * (myA - 1)), 93).Value = IIf(objTable.Rows(0)("公費分本人負担13").ToString = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("公費分本人負担13").ToString, 1))
                End If
            Next
            For myA = 1 To 2
                If Not IsDBNull(objTable.Rows(0)("公費分本人負担14").ToString) Then
                    ' Fourth block, columns 97 to 117, written identically to rows 55 and 117.
                    .Cells(55 + (62 * (myA - 1)), 97).Value = IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 6, Left(objTable.Rows(0)("公費分本人負担14").ToString, 1), "")
                    .Cells(55 + (62 * (myA - 1)), 101).Value = IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 5, Left(objTable.Rows(0)("公費分本人負担14").ToString, 1), ""))
                    .Cells(55 + (62 * (myA - 1)), 105).Value = IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 4, Left(objTable.Rows(0)("公費分本人負担14").ToString, 1), "")))
                    .Cells(55 + (62 * (myA - 1)), 109).Value = IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 3, Left(objTable.Rows(0)("公費分本人負担14").ToString, 1), ""))))
                    .Cells(55 + (62 * (myA - 1)), 113).Value = IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 3, Mid(objTable.Rows(0)("公費分本人負担14").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担14").ToString) = 2, Left(objTable.Rows(0)("公費分本人負担14").ToString, 1), "")))))
                    ' The zero test matches the two blocks before it, so a zero burden leaves this
                    ' whole block blank.
                    .Cells(55 + (62 * (myA - 1)), 117).Value = IIf(objTable.Rows(0)("公費分本人負担14").ToString = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("公費分本人負担14").ToString, 1))
                End If
            Next

            '(2)-2
            For myA = 1 To 2
                ' The insurance total goes to rows 52 and 114. Its last box is written even for 0.
                If Not IsDBNull(objTable.Rows(0)("保険請求額合計").ToString) Then
                    ' The totals column runs from column 121 to 141 on rows 52 to 55, and row 52
                    ' holds this insurance claim total. For 98765, column 121 is blank and columns
                    ' 125 to 141 get 9, 8, 7, 6, 5.
                    .Cells(52 + (62 * (myA - 1)), 121).Value = IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 6, Left(objTable.Rows(0)("保険請求額合計").ToString, 1), "")
                    .Cells(52 + (62 * (myA - 1)), 125).Value = IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 6, Mid(objTable.Rows(0)("保険請求額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 5, Left(objTable.Rows(0)("保険請求額合計").ToString, 1), ""))
                    .Cells(52 + (62 * (myA - 1)), 129).Value = IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 6, Mid(objTable.Rows(0)("保険請求額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 5, Mid(objTable.Rows(0)("保険請求額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 4, Left(objTable.Rows(0)("保険請求額合計").ToString, 1), "")))
                    .Cells(52 + (62 * (myA - 1)), 133).Value = IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 6, Mid(objTable.Rows(0)("保険請求額合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 5, Mid(objTable.Rows(0)("保険請求額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 4, Mid(objTable.Rows(0)("保険請求額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 3, Left(objTable.Rows(0)("保険請求額合計").ToString, 1), ""))))
                    .Cells(52 + (62 * (myA - 1)), 137).Value = IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 6, Mid(objTable.Rows(0)("保険請求額合計").ToString, 5, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 5, Mid(objTable.Rows(0)("保険請求額合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 4, Mid(objTable.Rows(0)("保険請求額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 3, Mid(objTable.Rows(0)("保険請求額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("保険請求額合計").ToString) = 2, Left(objTable.Rows(0)("保険請求額合計").ToString, 1), "")))))
                    ' The range itself is assigned here, which sets its default Value property to
                    ' the last character of the total.
                    .Cells(52 + (62 * (myA - 1)), 141) = Microsoft.VisualBasic.Right(objTable.Rows(0)("保険請求額合計").ToString, 1)
                End If
            Next
            For myA = 1 To 2
                ' The user-burden total goes to rows 53 and 115. Its last box is written even for
                ' 0.
                If Not IsDBNull(objTable.Rows(0)("利用者負担額合計").ToString) Then
                    ' Same six-box layout one row lower, filled from the user-burden total. For
                    ' 4321 the boxes read blank, blank, 4, 3, 2, 1.
                    .Cells(53 + (62 * (myA - 1)), 121).Value = IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 6, Left(objTable.Rows(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(53 + (62 * (myA - 1)), 125).Value = IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 6, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 5, Left(objTable.Rows(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(53 + (62 * (myA - 1)), 129).Value = IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 6, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 5, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 4, Left(objTable.Rows(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(53 + (62 * (myA - 1)), 133).Value = IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 6, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 5, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 4, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 3, Left(objTable.Rows(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(53 + (62 * (myA - 1)), 137).Value = IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 6, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 5, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 5, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 4, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 3, Mid(objTable.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("利用者負担額合計").ToString) = 2, Left(objTable.Rows(0)("利用者負担額合計").ToString, 1), "")))))
                    .Cells(53 + (62 * (myA - 1)), 141) = Microsoft.VisualBasic.Right(objTable.Rows(0)("利用者負担額合計").ToString, 1)
                End If
            Next

            ' Each fund's total goes to its own copy. Fund 1 goes to copy 1 and fund 2 to copy 2,
            ' and each is written only when that fund's recipient number is filled in on the
            ' registration form.
            For myA = 1 To 2
                ' Copy 1 receives only fund 1's total. When fund 1's recipient number is empty,
                ' row 54, columns 121 to 141 keep whatever the workbook already held.
                If myA = 1 Then
                    ' The test reads a text box on another form directly, so that form's control
                    ' must hold the current user's data when this runs.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        If IsDBNull(objTable.Rows(0)("公費請求額11").ToString) Then
                            a1 = 0
                        Else
                            ' Assigning the string to an Integer converts it, and text that is not
                            ' a number raises an error. a1 always counts once the recipient number
                            ' is present.
                            a1 = objTable.Rows(0)("公費請求額11").ToString
                        End If
                        ' a2 is the only part checked against a cell compared with 0. An empty
                        ' cell compares equal to 0 under this comparison, so a blank box there
                        ' drops a2 just as a written zero would.
                        If IsDBNull(objTable.Rows(0)("公費請求額12").ToString) Then
                            a2 = 0
                        Else
                            ' Unlike a3 and a4, this test compares the cell with 0 instead of an
                            ' empty string. Row 54, column 69 is not written by this method, so
                            ' its content comes from the opened workbook.
                            If .Cells(54, 69) = 0 Then
                                a2 = 0
                            Else
                                a2 = objTable.Rows(0)("公費請求額12").ToString
                            End If
                        End If
                        If IsDBNull(objTable.Rows(0)("公費請求額13").ToString) Then
                            a3 = 0
                        Else
                            ' Row 54, column 93 is the last digit box written from 公費請求額3 earlier.
                            ' That box is blank when the amount is 0, so a3 counts only for a
                            ' nonzero 公費請求額3, and the earlier loop must run first.
                            If .Cells(54, 93) = "" Then
                                a3 = 0
                            Else
                                a3 = objTable.Rows(0)("公費請求額13").ToString
                            End If
                        End If
                        If IsDBNull(objTable.Rows(0)("公費請求額14").ToString) Then
                            a4 = 0
                        Else
                            ' Row 54, column 117 is the last digit box written from 公費請求額4
                            ' earlier. a4 counts only when that amount is nonzero.
                            If .Cells(54, 117) = "" Then
                                a4 = 0
                            Else
                                a4 = objTable.Rows(0)("公費請求額14").ToString
                            End If
                        End If
                        公費請求額合計 = a1 + a2 + a3 + a4
                        ' Copy 2's total lands on row 116, as its other cells. For
                        ' example, a1 = 5000, a2 skipped, a3 = 1200 and a4 = 0 give 6200,
                        ' which fills the boxes as blank, blank, 6, 2, 0, 0.
                        .Cells(54 + (62 * (myA - 1)), 121).Value = IIf(Len(CStr(公費請求額合計)) = 6, Left(公費請求額合計, 1), "")
                        .Cells(54 + (62 * (myA - 1)), 125).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 5, Left(公費請求額合計, 1), ""))
                        .Cells(54 + (62 * (myA - 1)), 129).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 4, Left(公費請求額合計, 1), "")))
                        .Cells(54 + (62 * (myA - 1)), 133).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 4, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 4, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 3, Left(公費請求額合計, 1), ""))))
                        .Cells(54 + (62 * (myA - 1)), 137).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 5, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 4, 1), IIf(Len(CStr(公費請求額合計)) = 4, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 3, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 2, Left(公費請求額合計, 1), "")))))
                        ' The last box has no zero test, so a total of 0 shows a single 0 in
                        ' column 141 and blanks the five boxes before it.
                        .Cells(54 + (62 * (myA - 1)), 141) = Microsoft.VisualBasic.Right(公費請求額合計, 1)
                    End If
                End If
                ' The fund 2 pass runs even when fund 1's recipient number is empty, because the
                ' two recipient tests do not depend on each other.
                If myA = 2 Then
                    ' Fund 2 uses the 公費請求額2x fields and writes only to copy 2.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        ' Fund 2's first part mirrors fund 1's: only fund 2's recipient number
                        ' decides whether 公費請求額21 is read.
                        If IsDBNull(objTable.Rows(0)("公費請求額21").ToString) Then
                            a1 = 0
                        Else
                            a1 = objTable.Rows(0)("公費請求額21").ToString
                        End If
                        If IsDBNull(objTable.Rows(0)("公費請求額22").ToString) Then
                            a2 = 0
                        Else
                            ' Row 116, columns 69, 93 and 117 are not filled by this method.
                            ' Whatever the opened workbook holds there decides whether a2 to a4
                            ' count for fund 2.
                            If .Cells(116, 69) = "" Then
                                a2 = 0
                            Else
                                a2 = objTable.Rows(0)("公費請求額22").ToString
                            End If
                        End If
                        If IsDBNull(objTable.Rows(0)("公費請求額23").ToString) Then
                            a3 = 0
                        Else
                            If .Cells(116, 93) = "" Then
                                a3 = 0
                            Else
                                a3 = objTable.Rows(0)("公費請求額23").ToString
                            End If
                        End If
                        If IsDBNull(objTable.Rows(0)("公費請求額24").ToString) Then
                            a4 = 0
                        Else
                            If .Cells(116, 117) = "" Then
                                a4 = 0
                            Else
                                a4 = objTable.Rows(0)("公費請求額24").ToString
                            End If
                        End If
                        公費請求額合計 = a1 + a2 + a3 + a4
                        ' Fund 2's total goes to row 116, columns 121 to 141, the totals column of
                        ' copy 2. Fund 1's total stays on row 54 of copy 1. For 15000 the boxes
                        ' read blank, 1, 5, 0, 0, 0.
                        .Cells(54 + (62 * (myA - 1)), 121).Value = IIf(Len(CStr(公費請求額合計)) = 6, Left(公費請求額合計, 1), "")
                        .Cells(54 + (62 * (myA - 1)), 125).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 5, Left(公費請求額合計, 1), ""))
                        .Cells(54 + (62 * (myA - 1)), 129).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 4, Left(公費請求額合計, 1), "")))
                        .Cells(54 + (62 * (myA - 1)), 133).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 4, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 4, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 3, Left(公費請求額合計, 1), ""))))
                        .Cells(54 + (62 * (myA - 1)), 137).Value = IIf(Len(CStr(公費請求額合計)) = 6, Mid(公費請求額合計, 5, 1), IIf(Len(CStr(公費請求額合計)) = 5, Mid(公費請求額合計, 4, 1), IIf(Len(CStr(公費請求額合計)) = 4, Mid(公費請求額合計, 3, 1), IIf(Len(CStr(公費請求額合計)) = 3, Mid(公費請求額合計, 2, 1), IIf(Len(CStr(公費請求額合計)) = 2, Left(公費請求額合計, 1), "")))))
                        ' As with fund 1, the last box has no zero test and always receives the
                        ' final digit.
                        .Cells(54 + (62 * (myA - 1)), 141) = Microsoft.VisualBasic.Right(公費請求額合計, 1)
                    End If
                End If
            Next

            ' The fund-share personal burden total goes to rows 55 and 117. Its last box is
            ' written even for 0.
            For myA = 1 To 2
                ' This stored total goes to row 55 of the totals column on both copies, below the
                ' fund claim total on row 54. For 300, columns 121 to 129 are blank and columns
                ' 133 to 141 get 3, 0, 0.
                If Not IsDBNull(objTable.Rows(0)("公費分本人負担合計").ToString) Then
                    .Cells(55 + (62 * (myA - 1)), 121).Value = IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 6, Left(objTable.Rows(0)("公費分本人負担合計").ToString, 1), "")
                    .Cells(55 + (62 * (myA - 1)), 125).Value = IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 5, Left(objTable.Rows(0)("公費分本人負担合計").ToString, 1), ""))
                    .Cells(55 + (62 * (myA - 1)), 129).Value = IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 4, Left(objTable.Rows(0)("公費分本人負担合計").ToString, 1), "")))
                    .Cells(55 + (62 * (myA - 1)), 133).Value = IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 3, Left(objTable.Rows(0)("公費分本人負担合計").ToString, 1), ""))))
                    .Cells(55 + (62 * (myA - 1)), 137).Value = IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 6, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 5, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 5, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 4, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 4, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 3, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 3, Mid(objTable.Rows(0)("公費分本人負担合計").ToString, 2, 1), IIf(Len(objTable.Rows(0)("公費分本人負担合計").ToString) = 2, Left(objTable.Rows(0)("公費分本人負担合計").ToString, 1), "")))))
                    .Cells(55 + (62 * (myA - 1)), 141) = Microsoft.VisualBasic.Right(objTable.Rows(0)("公費分本人負担合計").ToString, 1)
                End If
            Next
            For myA = 1 To 2
                ' CDbl needs numeric text here, and the same CDbl test repeats in the three loops
                ' below. A non-numeric rate therefore raises an error at this point, before rows
                ' 58 and 120 are written, and the workbook is not saved.
                If Not IsDBNull(objTable.Rows(0)("軽減率").ToString) Then
                    ' The rate is stored as a fraction and shown as a percentage. A rate of 1 puts
                    ' "1" in column 23, and any other rate leaves column 23 blank.
                    .Cells(57 + (62 * (myA - 1)), 23).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 1, "1", "")
                    ' The value times 100, to one decimal place, is split as a string: tens, ones
                    ' and tenths. For 0.25, columns 27, 31 and 35 get 2, 5 and 0. For 1, they get
                    ' 0, 0 and 0. For 0, all three are blank.
                    .Cells(57 + (62 * (myA - 1)), 27).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Mid(Format(CDbl(objTable.Rows(0)("軽減率").ToString) * 100, "000.0"), 2, 1))
                    ' With a rate of 0.05, Format gives 005.0, so columns 27, 31 and 35 get 0, 5
                    ' and 0. This line assigns the range itself, which sets its default Value
                    ' property.
                    .Cells(57 + (62 * (myA - 1)), 31) = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Mid(Format(CDbl(objTable.Rows(0)("軽減率").ToString) * 100, "000.0"), 3, 1))
                    ' Format rounds to one decimal before the split, so 0.1234 becomes 012.3 and
                    ' this box gets 3.
                    .Cells(57 + (62 * (myA - 1)), 35).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Right(Format(CDbl(objTable.Rows(0)("軽減率").ToString) * 100, "000.0"), 1))
                End If
            Next

            For myA = 1 To 2
                ' Row 58 of each copy holds three amounts in six-box blocks starting at columns
                ' 47, 71 and 95, plus a remark at column 119. With a nonzero rate and an amount of
                ' 18000, columns 47 to 67 read blank, 1, 8, 0, 0, 0.
                If Not IsDBNull(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) Then
                    ' Every box in rows 58 and 120 from here to column 115 stays blank while the
                    ' reduction rate is 0, even if the amount fields hold values.
                    .Cells(58 + (62 * (myA - 1)), 47).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 6, Left(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1), ""))
                    .Cells(58 + (62 * (myA - 1)), 51).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 5, Left(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1), "")))
                    .Cells(58 + (62 * (myA - 1)), 55).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 4, Left(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))
                    .Cells(58 + (62 * (myA - 1)), 59).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 3, Left(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1), "")))))
                    .Cells(58 + (62 * (myA - 1)), 63).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 6, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 5, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 5, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 4, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 3, Mid(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString) = 2, Left(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1), ""))))))
                    ' While the rate is nonzero, this last box has no zero test on the amount, so
                    ' an amount of 0 prints a single 0 here.
                    .Cells(58 + (62 * (myA - 1)), 67).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("受領すべき利用者負担の総額61").ToString, 1))
                End If
            Next
            For myA = 1 To 2
                ' Second block, columns 71 to 91, filled from 軽減額61 with the same rate gate and
                ' layout.
                If Not IsDBNull(objTable.Rows(0)("軽減額61").ToString) Then
                    .Cells(58 + (62 * (myA - 1)), 71).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 6, Left(objTable.Rows(0)("軽減額61").ToString, 1), ""))
                    .Cells(58 + (62 * (myA - 1)), 75).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 6, Mid(objTable.Rows(0)("軽減額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 5, Left(objTable.Rows(0)("軽減額61").ToString, 1), "")))
                    .Cells(58 + (62 * (myA - 1)), 79).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 6, Mid(objTable.Rows(0)("軽減額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 5, Mid(objTable.Rows(0)("軽減額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 4, Left(objTable.Rows(0)("軽減額61").ToString, 1), ""))))
                    .Cells(58 + (62 * (myA - 1)), 83).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 6, Mid(objTable.Rows(0)("軽減額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 5, Mid(objTable.Rows(0)("軽減額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 4, Mid(objTable.Rows(0)("軽減額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 3, Left(objTable.Rows(0)("軽減額61").ToString, 1), "")))))
                    .Cells(58 + (62 * (myA - 1)), 87).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 6, Mid(objTable.Rows(0)("軽減額61").ToString, 5, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 5, Mid(objTable.Rows(0)("軽減額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 4, Mid(objTable.Rows(0)("軽減額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 3, Mid(objTable.Rows(0)("軽減額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減額61").ToString) = 2, Left(objTable.Rows(0)("軽減額61").ToString, 1), ""))))))
                    .Cells(58 + (62 * (myA - 1)), 91).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("軽減額61").ToString, 1))
                End If
            Next
            For myA = 1 To 2
                ' Third block, columns 95 to 115, filled from 軽減後利用者負担額61. For 1234, boxes 95 and
                ' 99 stay blank and boxes 103 to 115 get 1, 2, 3, 4.
                If Not IsDBNull(objTable.Rows(0)("軽減後利用者負担額61").ToString) Then
                    .Cells(58 + (62 * (myA - 1)), 95).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 6, Left(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1), ""))
                    .Cells(58 + (62 * (myA - 1)), 99).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 6, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 5, Left(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1), "")))
                    .Cells(58 + (62 * (myA - 1)), 103).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 6, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 5, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 4, Left(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1), ""))))
                    .Cells(58 + (62 * (myA - 1)), 107).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 6, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 5, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 4, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 3, Left(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1), "")))))
                    .Cells(58 + (62 * (myA - 1)), 111).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 6, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 5, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 5, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 4, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 4, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 3, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 3, Mid(objTable.Rows(0)("軽減後利用者負担額61").ToString, 2, 1), IIf(Len(objTable.Rows(0)("軽減後利用者負担額61").ToString) = 2, Left(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1), ""))))))
                    .Cells(58 + (62 * (myA - 1)), 115).Value = IIf(CDbl(objTable.Rows(0)("軽減率").ToString) = 0, "", Microsoft.VisualBasic.Right(objTable.Rows(0)("軽減後利用者負担額61").ToString, 1))
                End If
            Next

            ' Unlike the amounts beside it, the remark does not depend on the reduction rate. A
            ' DBNull remark reaches the cell as an empty string through ToString.
            For myA = 1 To 2
                ' The remark text goes to column 119 on both copies unchanged.
                .Cells(58 + (62 * (myA - 1)), 119).Value = IIf(IsDBNull(objTable.Rows(0)("備考61").ToString), "", objTable.Rows(0)("備考61").ToString)
            Next

        End With
        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        xlApp.DisplayAlerts = False

        ' Versions below 12 do not save .xlsx. On those, the workbook is neither saved nor closed
        ' here.
        If xlApp.Version >= 12 Then
            ' The saved name repeats the file name it was opened under, in the user's Documents
            ' folder.
            Dim saveFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' This Excel instance opened only xlBook, so ActiveWorkbook refers to it.
            xlApp.ActiveWorkbook.SaveAs(FileName:=saveFilePath, AccessMode:=Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the workbook's path is the Documents copy, so saving on close writes
            ' there again.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are turned back on for later use of this Excel instance.
        xlApp.DisplayAlerts = True
        ' The connection is closed only after the workbook has been saved. Until then the database
        ' stays open in this process.
        objConnection.Close()
        Finally
            ' Alerts are switched off again before Quit so the hidden instance does not wait on a
            ' prompt. That could happen, for example, over an unsaved workbook when the version
            ' check skipped saving.
            xlApp.DisplayAlerts = False
            ' Quit ends the Excel process started above, whether filling succeeded or an error is
            ' leaving Try.
            xlApp.Quit()
            ' IsComObject checks that xlApp is a runtime wrapper before ReleaseComObject lowers
            ' its reference count at once, instead of waiting for garbage collection.
            If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        End Try
    End Sub

End Module
