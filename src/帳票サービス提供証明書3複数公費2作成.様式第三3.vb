' Fills an existing duplex service-provision certificate workbook in Excel, then saves it back
' over the same file in Documents. The data comes from the client's results grid on the
' 提供サービス_実績フォロー form and from the matching 様式第三 record. 様式第三3 opens the workbook and queries 様式第三
' by the form's month and 整理番号. It writes each DataGridView2 row as single characters into fixed
' cells, then writes four service-content lines and service codes from the first fetched row.
' Every value is written twice, once per printed page, 56 rows apart, and once Excel has started,
' the Finally block quits it whether or not filling succeeds.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供証明書3複数公費2作成
    ''' <summary>
    ''' Takes no arguments: all input is read from controls on 提供サービス_実績フォロー, so that form must
    ''' already hold the client name, the month, the 整理番号 and a filled DataGridView2 before this is
    ''' called.
    ''' </summary>
    Public Sub 様式第三3()

        'EXCELアプリケーションオブジェクトの生成  
        Dim ExcelApp As New Excel.Application
        Try

        '使用する計算書を開く　　
        Dim oBook As Excel.Workbook
        Dim oBooks As Excel.Workbooks 'Workbooksオブジェクト
        oBooks = ExcelApp.Workbooks

        Dim ExcelFileName As String
        ' The name is built from the name box and the month combo text exactly as typed, and the
        ' save step below rebuilds the identical path from the same controls.
        ExcelFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook must already exist in Documents under the client's name and month. It is
        ' opened writable and saved back to this path.
        oBook = oBooks.Open(ExcelFileName, , False)

        Dim oXlSheet As Excel.Worksheet
        Dim oXlSheets As Excel.Sheets
        oXlSheets = oBook.Worksheets
        ' Both duplex pages are on this first worksheet. The second page starts 56 rows below the
        ' first, for grid data and the service table alike.
        oXlSheet = CType(oXlSheets.Item(1), Excel.Worksheet)

        ' The instance stays hidden for the whole fill, so the user never sees the cells being
        ' written.
        ExcelApp.Visible = False

        ExcelApp.Visible = False

        ' The Jet 4.0 OLE DB provider reads an .mdb at a fixed local path; the connection stays
        ' open through the sheet writes and is closed after saving.
        Dim C As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        C.Open()

        ' OleDb binds parameters by position, so the single ? takes the month added next, whatever
        ' name it is given. 整理番号 is put straight into the text through Val, which reads only
        ' leading digits: "12a" gives 12 and "abc" gives 0.
        Dim D As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), C)
        D.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim dt As System.Data.DataTable = New DataTable
        ' Only the first row of dt is read below, for the service-content lines and the service
        ' codes.
        D.Fill(dt)
        ' Every write goes to the first worksheet through Cells(row, column). Each character of a
        ' number has its own cell, and neighbouring character cells sit three columns apart.
        With oXlSheet
            '**********************
            'ｻｰﾋﾞｽ内容Right Hand Side 一行目
            '**********************

            '単位数
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' The inner loop writes the same values for both pages; only the row offset
                ' differs between j = 1 and j = 2.
                For j As Integer = 1 To 2

                    ' Row 26 + i + 56 * (j - 1) puts grid row i on both duplex pages. For example,
                    ' grid row 2 goes to sheet row 28 on the first page and row 84 on the second.
                    .Cells(26 + i + 56 * (j - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                    'Extraction from the left on word  
                    .Cells(26 + i + 56 * (j - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                    ' Grid column 2 is split one character per cell from the left across columns
                    ' 35 to 50, laid out for six characters: "123456" puts 1 in column 35 and 6 in
                    ' column 50.
                    .Cells(26 + i + 56 * (j - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(26 + i + 56 * (j - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(26 + i + 56 * (j - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(26 + i + 56 * (j - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    .Cells(26 + i + 56 * (j - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    '**********************
                    '負担額
                    '**********************

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                        ' 負担額 is right-aligned over the four cells 53, 56, 59 and 62, and its
                        ' length decides how many leading cells are blanked: "850" gives blank, 8,
                        ' 5, 0. A length of 1, or more than 4, matches no branch and leaves these
                        ' cells as they were.
                        .Cells(26 + i + 56 * (j - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(26 + i + 56 * (j - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    ' The length checks are separate Ifs rather than ElseIf, but the lengths
                    ' exclude each other, so at most one branch writes for a given value.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(26 + i + 56 * (j - 1), 53) = ""
                        .Cells(26 + i + 56 * (j - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(26 + i + 56 * (j - 1), 53) = ""
                        .Cells(26 + i + 56 * (j - 1), 56) = ""
                        .Cells(26 + i + 56 * (j - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    '**********************
                    '種類
                    '**********************
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                        ' A two-character kind fills columns 65 and 68. A single character goes
                        ' only to 68, right-aligned, and column 65 is left as it was, not cleared.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                    Else
                        ' A DBNull kind blanks both cells, while a non-null value of any other
                        ' length writes nothing.
                        .Cells(26 + i + 56 * (j - 1), 65) = ""
                        .Cells(26 + i + 56 * (j - 1), 68) = ""
                    End If

                    '**********************
                    '合計数
                    '**********************
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                        ' Totals of 2 to 6 characters are right-aligned over the six cells 71 to
                        ' 86, with the unused leading cells blanked: "12345" gives a blank in 71
                        ' and 1 through 5 in 74 to 86. Lengths of 1, or over 6, match no branch
                        ' and leave the cells untouched.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                            ' A leading "0" is left blank. The comparison with 0 converts the
                            ' character to a number, so a non-digit here raises an exception.
                            .Cells(26 + i + 56 * (j - 1), 71).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(26 + i + 56 * (j - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                            .Cells(26 + i + 56 * (j - 1), 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = ""
                            ' For three characters a leading "0" is also blanked, here in column
                            ' 80: "045" gives blank, 4, 5 across columns 80 to 86. This uses the
                            ' same numeric comparison as the six-character case.
                            .Cells(26 + i + 56 * (j - 1), 80).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = ""
                            .Cells(26 + i + 56 * (j - 1), 80) = ""
                            .Cells(26 + i + 56 * (j - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull total clears all six total cells on this row.
                        .Cells(26 + i + 56 * (j - 1), 71) = ""
                        .Cells(26 + i + 56 * (j - 1), 74) = ""
                        .Cells(26 + i + 56 * (j - 1), 77) = ""
                        .Cells(26 + i + 56 * (j - 1), 80) = ""
                        .Cells(26 + i + 56 * (j - 1), 83) = ""
                        .Cells(26 + i + 56 * (j - 1), 86) = ""
                    End If

                    '**********************
                    'サービス内容1　サービス内容2
                    '**********************

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                        ' Grid column 6 takes the two cells 89 and 92, right-aligned: a single
                        ' character goes to 92 and 89 is blanked.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 89) = ""
                            .Cells(26 + i + 56 * (j - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 89) = ""
                        .Cells(26 + i + 56 * (j - 1), 92) = ""

                    End If

                    '******************************
                    '華麗なる両面印刷の為へんてこな入り方	
                    '******************************
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                        ' Grid column 7 is right-aligned over the five cells 95 to 107 for lengths
                        ' 1 to 5: "320" gives blank, blank, 3, 2, 0. A length of 6 or more matches
                        ' no branch.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = ""
                            .Cells(26 + i + 56 * (j - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = ""
                            .Cells(26 + i + 56 * (j - 1), 104) = ""
                            ' A lone "0" is left blank, so a zero prints nothing here, while any
                            ' other single digit goes to column 107. As with the totals, the
                            ' comparison converts the character to a number, so a non-digit
                            ' throws.
                            .Cells(26 + i + 56 * (j - 1), 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 95) = ""
                        .Cells(26 + i + 56 * (j - 1), 98) = ""
                        .Cells(26 + i + 56 * (j - 1), 101) = ""
                        .Cells(26 + i + 56 * (j - 1), 104) = ""
                        .Cells(26 + i + 56 * (j - 1), 107) = ""
                    End If

                    ' Grid column 10 goes whole into column 110, with DBNull written as an empty
                    ' string; grid columns 8 and 9 are not read by this method.
                    .Cells(26 + i + 56 * (j - 1), 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                Next j
            Next

            '**********************
            '説明書きサービス内容
            '**********************
            '***************************************************サービス内容***

            For i As Integer = 1 To 2
                ' The four service-content lines come from the first row of dt and go to rows 45
                ' to 48 on the first page and rows 101 to 104 on the second. Text of at least five
                ' characters ending in 食費 prints as 食費, other text ending in 室 prints as 居住費, and
                ' anything else prints unchanged. For example, a seven-character name ending in 室
                ' becomes 居住費.
                If Not IsDBNull(dt(0).Item("サービス内容1").ToString) Then
                    .Cells((45 + 56 * (i - 1)), 6).Value = IIf(Len(dt(0).Item("サービス内容1").ToString) >= 5 And dt(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(dt(0).Item("サービス内容1").ToString Like "*室", "居住費", dt(0).Item("サービス内容1").ToString))
                End If
                'サービス内容2
                If Not IsDBNull(dt(0).Item("サービス内容2").ToString) Then
                    .Cells((46 + 56 * (i - 1)), 6).Value = IIf(Len(dt(0).Item("サービス内容2").ToString) >= 5 And dt(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(dt(0).Item("サービス内容2").ToString Like "*室", "居住費", dt(0).Item("サービス内容2").ToString))
                End If
                'サービス内容3
                If Not IsDBNull(dt(0).Item("サービス内容3").ToString) Then
                    ' The same mapping applies to each line. Because IIf evaluates every argument,
                    ' all three candidate texts are built before one is chosen.
                    .Cells((47 + 56 * (i - 1)), 6).Value = IIf(Len(dt(0).Item("サービス内容3").ToString) >= 5 And dt(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(dt(0).Item("サービス内容3").ToString Like "*室", "居住費", dt(0).Item("サービス内容3").ToString))
                End If
                'サービス内容4
                If Not IsDBNull(dt(0).Item("サービス内容4").ToString) Then
                    .Cells((48 + 56 * (i - 1)), 6).Value = IIf(Len(dt(0).Item("サービス内容4").ToString) >= 5 And dt(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(dt(0).Item("サービス内容4").ToString Like "*室", "居住費", dt(0).Item("サービス内容4").ToString))
                End If
            Next i

            For i As Integer = 1 To 2


                ' Each service code is split into six single-character cells, columns 25 to 40 in
                ' steps of 3, on the same row as its content line: "112233" puts 1 in column 25
                ' and 3 in column 40. An empty code makes Left, Mid and Right all return "", so
                ' all six cells are blanked.
                If Not IsDBNull(dt(0).Item("サービスコード1").ToString) Then
                    .Cells((45 + 56 * (i - 1)), 25) = Left(dt(0).Item("サービスコード1").ToString, 1)
                    .Cells((45 + 56 * (i - 1)), 28) = Mid(dt(0).Item("サービスコード1").ToString, 2, 1)
                    .Cells((45 + 56 * (i - 1)), 31) = Mid(dt(0).Item("サービスコード1").ToString, 3, 1)
                    .Cells((45 + 56 * (i - 1)), 34) = Mid(dt(0).Item("サービスコード1").ToString, 4, 1)
                    .Cells((45 + 56 * (i - 1)), 37) = Mid(dt(0).Item("サービスコード1").ToString, 5, 1)
                    .Cells((45 + 56 * (i - 1)), 40) = Right(dt(0).Item("サービスコード1").ToString, 1)
                End If


                If Not IsDBNull(dt(0).Item("サービスコード2").ToString) Then
                    .Cells((46 + 56 * (i - 1)), 25) = Left(dt(0).Item("サービスコード2").ToString, 1)
                    .Cells((46 + 56 * (i - 1)), 28) = Mid(dt(0).Item("サービスコード2").ToString, 2, 1)
                    .Cells((46 + 56 * (i - 1)), 31) = Mid(dt(0).Item("サービスコード2").ToString, 3, 1)
                    .Cells((46 + 56 * (i - 1)), 34) = Mid(dt(0).Item("サービスコード2").ToString, 4, 1)
                    .Cells((46 + 56 * (i - 1)), 37) = Mid(dt(0).Item("サービスコード2").ToString, 5, 1)
                    .Cells((46 + 56 * (i - 1)), 40) = Right(dt(0).Item("サービスコード2").ToString, 1)
                End If


                If Not IsDBNull(dt(0).Item("サービスコード3").ToString) Then
                    .Cells((47 + 56 * (i - 1)), 25) = Left(dt(0).Item("サービスコード3").ToString, 1)
                    .Cells((47 + 56 * (i - 1)), 28) = Mid(dt(0).Item("サービスコード3").ToString, 2, 1)
                    .Cells((47 + 56 * (i - 1)), 31) = Mid(dt(0).Item("サービスコード3").ToString, 3, 1)
                    .Cells((47 + 56 * (i - 1)), 34) = Mid(dt(0).Item("サービスコード3").ToString, 4, 1)
                    .Cells((47 + 56 * (i - 1)), 37) = Mid(dt(0).Item("サービスコード3").ToString, 5, 1)
                    .Cells((47 + 56 * (i - 1)), 40) = Right(dt(0).Item("サービスコード3").ToString, 1)
                End If


                ' The fourth code goes to row 48, and to row 104 on the second page, matching the
                ' fourth content line.
                If Not IsDBNull(dt(0).Item("サービスコード4").ToString) Then
                    .Cells((48 + 56 * (i - 1)), 25) = Left(dt(0).Item("サービスコード4").ToString, 1)
                    .Cells((48 + 56 * (i - 1)), 28) = Mid(dt(0).Item("サービスコード4").ToString, 2, 1)
                    .Cells((48 + 56 * (i - 1)), 31) = Mid(dt(0).Item("サービスコード4").ToString, 3, 1)
                    .Cells((48 + 56 * (i - 1)), 34) = Mid(dt(0).Item("サービスコード4").ToString, 4, 1)
                    .Cells((48 + 56 * (i - 1)), 37) = Mid(dt(0).Item("サービスコード4").ToString, 5, 1)
                    .Cells((48 + 56 * (i - 1)), 40) = Right(dt(0).Item("サービスコード4").ToString, 1)
                End If
            Next i

        End With

        ' With alerts off, SaveAs below overwrites the existing file of the same name without
        ' asking.
        ExcelApp.DisplayAlerts = False

        '*************************************************************************************************
        If ExcelApp.Version >= 12.0 Then
            ' Version is a string such as "16.0"; with Option Strict Off it is compared as a
            ' number, so only Excel 12 or later takes the save path. On an older version nothing
            ' is saved here, and the Quit in Finally discards the changes because alerts are off.
            ' fn is rebuilt from the same form text as the opened file, so SaveAs writes over the
            ' workbook that was opened.
            Dim fn As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs goes through ActiveWorkbook, which is oBook as long as it is the only
            ' workbook this hidden instance has opened.
            ExcelApp.ActiveWorkbook.SaveAs(fn)

            提供サービス_実績フォロー.Cursor = Windows.Forms.Cursors.Default
            ' True asks Excel to save changes; the workbook was just saved under the Documents name,
            ' so it is saved there again.
            ExcelApp.ActiveWorkbook.Close(True)
            '******************************************************************************************
        End If
        ' Alerts are switched back on before the connection closes; Finally switches them off
        ' again before quitting.
        ExcelApp.DisplayAlerts = True
        C.Close()
        Finally
            ' With alerts off, Quit does not prompt about unsaved workbooks. A workbook left
            ' unsaved, by an earlier exception or an Excel version below 12, is closed without
            ' saving.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            ' The application object is handed to MRComObject only after Quit has been called on
            ' it.
            MRComObject(ExcelApp)
        End Try


    End Sub
End Module
