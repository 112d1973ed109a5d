' Fills an existing Excel workbook in the Documents folder with the rows of the 提供サービス_実績フォロー
' form's DataGridView2, then saves it back under the same name. Most values are split into single
' characters, one per cell, right-aligned in fixed groups of columns set three columns apart. The
' same grid rows are written into three row blocks starting at sheet rows 23, 85 and 147. In the
' second and third blocks the columns fed by grid cells 4 and 5 are always blank. Excel objects
' are taken in order (application, workbooks, workbook, sheets, sheet), handed to MRComObject in
' reverse order in the Finally block, and Excel is quit before the application object is passed
' last.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書8複数公費3作成
    ''' <summary>
    ''' Needs a workbook already saved under the computed name and a filled DataGridView2 on
    ''' 提供サービス_実績フォロー. It runs a new, hidden Excel instance and quits it before returning, whether
    ''' or not an exception occurs. Exceptions are rethrown to the caller after alerts are turned
    ''' off.
    ''' </summary>
    Public Sub 様式第五の二4()

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        Dim oApp As Excel.Application
        Dim xlWork As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet
        Dim xlWorkBooks As Excel.Workbooks
        Dim xlWorkSheets As Excel.Sheets

        Dim Fname As String

        ' One counter for each of the three row blocks. Each runs over the same grid rows, from 0
        ' to RowCount - 1.
        Dim i As Integer
        Dim k As Integer
        Dim l As Integer
        Dim SaveFname As String

        ' Excel is started before the Try so that the Finally block can call Quit on it even when
        ' opening the workbook or the database fails.
        oApp = New Excel.Application

        Try

        xlWorkBooks = oApp.Workbooks

        ' The template must already exist in Documents under exactly this name, built from
        ' the name and month as shown on screen. A missing file, or characters not allowed in a
        ' file name, make the Open call fail.
        Fname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

        ' The third argument opens the workbook with ReadOnly set to False, so the later SaveAs
        ' can write over the same file. The second argument, UpdateLinks, is left at its default.
        xlWork = xlWorkBooks.Open(Fname, , False)

        xlWorkSheets = xlWork.Worksheets
        xlWorkSheet = xlWorkSheets(1) '集計表

        oApp.Visible = False 'Excel表示

        oApp.Visible = False 'Excel表示

        ' Uses the Jet 4.0 OLE DB provider with a fixed database path. That provider is only
        ' available to 32-bit processes, so the host must run as 32-bit for Open to succeed.
        cn = New OleDb.OleDbConnection( _
                    "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection is opened explicitly, so Fill leaves it open afterwards. It is closed
        ' only when the Finally block disposes it.
        cn.Open()

        ' The month is bound through the positional ? placeholder; Jet matches parameters by
        ' order, not by name. The reference number is built into the SQL text through Val, which
        ' keeps only the leading number: "0012" gives 12, "12a" gives 12, and an empty box gives
        ' 0.
        da = New OleDb.OleDbDataAdapter( _
                    "SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable()
        da.Fill(dt)

        With xlWorkSheet

            ' First block, sheet rows 23 onward, one sheet row per grid row. Each numeric value is
            ' written right-aligned into boxes spaced three columns apart. When a value is shorter
            ' than its group, the leading boxes are set to "". When the length matches none of the
            ' If tests, that group is not written at all and keeps what the template already
            ' holds.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid cell 1 goes whole into column 6, with no splitting.
                .Cells(23 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                ' Grid cell 2 fills six boxes, columns 35 to 50, with no length test and no DBNull
                ' check. Mid returns "" past the end of the string and Right repeats the last
                ' character. So "123" gives 1, 2, 3, "", "" and 3, while a six-character value
                ' fills each box once.
                .Cells(23 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(23 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(23 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(23 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(23 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(23 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned into four boxes, columns 53 to 62. For example,
                ' "15" matches the two-character case and gives "", "", 1 and 5. A length of 0, 1
                ' or more than 4 matches no case, so these four cells are left untouched.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(23 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                ' Grid cell 4 uses two boxes, columns 65 and 68. Here DBNull is tested first, so a
                ' null clears both boxes.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(23 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If

                    ' With a one-character value only column 68 is written. Column 65 is not
                    ' cleared, unlike the matching one-character case for cell 6, which clears its
                    ' left box.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If

                Else
                    .Cells(23 + i, 65) = ""
                    .Cells(23 + i, 68) = ""
                End If

                ' Grid cell 5 is right-aligned into six boxes, columns 71 to 86, with cases for
                ' lengths 6 down to 2. For example, "12345" gives "", 1, 2, 3, 4 and 5. A
                ' one-character value matches no case and leaves all six cells as they were in the
                ' template.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' In the six- and three-digit cases, a 0 in the first position is
                        ' written as an empty box. Under Option Strict Off the comparison with 0
                        ' turns the character into a number, so a non-digit character there raises
                        ' a conversion error.
                        .Cells(23 + i, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))

                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    ' Two digits fill only the last two boxes. Unlike the six- and three-character
                    ' cases, no zero test is made here.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = ""
                        .Cells(23 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    ' A null cell 5 clears all six boxes of this group.
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""
                End If

                ' Grid cell 6 uses two boxes, columns 89 and 92. A single character goes into the
                ' right box and the left one is cleared.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(23 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If

                ' Grid cell 7 is right-aligned into five boxes, columns 95 to 107, with one case
                ' for each length from 5 to 1. For example, "250" gives "", "", 2, 5 and 0. A null
                ' clears all five boxes.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(23 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    ' A value of a single "0" leaves all five boxes empty. Any other single
                    ' character goes into the last box.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        .Cells(23 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""
                End If

                ' Grid cell 10 goes whole into column 110, and a null becomes "". Both branches of
                ' IIf are evaluated, which is harmless here because reading the cell value has no
                ' side effect. Cells 8 and 9 are not read anywhere.
                .Cells(23 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)


            Next i

            ' Second block, 62 rows below the first, starting at sheet row 85. It repeats the
            ' first block for cells 1, 2, 3, 6, 7 and 10, but never reads cells 4 and 5.
            For k = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(85 + k, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(1).Value

                .Cells(85 + k, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 1)
                .Cells(85 + k, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 2, 1)
                .Cells(85 + k, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 3, 1)
                .Cells(85 + k, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 4, 1)
                .Cells(85 + k, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 5, 1)
                .Cells(85 + k, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(2).Value, 1)

                ' Same four-box right alignment of cell 3 as in the first block, shifted to this
                ' block's rows.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value) = 4 Then
                    .Cells(85 + k, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)
                    .Cells(85 + k, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 2, 1)
                    .Cells(85 + k, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 3, 1)
                    .Cells(85 + k, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)

                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value)) = 3 Then
                    .Cells(85 + k, 53) = ""
                    .Cells(85 + k, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)
                    .Cells(85 + k, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 2, 1)
                    .Cells(85 + k, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value)) = 2 Then
                    .Cells(85 + k, 53) = ""
                    .Cells(85 + k, 56) = ""
                    .Cells(85 + k, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)
                    .Cells(85 + k, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(3).Value, 1)
                End If

                ' Columns 65 to 86 are always cleared in this block, whatever the grid holds in
                ' cells 4 and 5. This also wipes any template content in those cells.
                .Cells(85 + k, 65) = ""
                .Cells(85 + k, 68) = ""
                .Cells(85 + k, 71) = ""
                .Cells(85 + k, 74) = ""
                .Cells(85 + k, 77) = ""
                .Cells(85 + k, 80) = ""
                .Cells(85 + k, 83) = ""
                .Cells(85 + k, 86) = ""


                ' Cell 6 and cell 7 below follow the same length cases as in the first block.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value) = False Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value)) = 2 Then
                        .Cells(85 + k, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value, 1)
                        .Cells(85 + k, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value)) = 1 Then
                        .Cells(85 + k, 89) = ""
                        .Cells(85 + k, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(85 + k, 89) = ""
                    .Cells(85 + k, 92) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value) = False Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)) = 5 Then
                        .Cells(85 + k, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                        .Cells(85 + k, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 2, 1)
                        .Cells(85 + k, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 3, 1)
                        .Cells(85 + k, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 4, 1)
                        .Cells(85 + k, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)) = 4 Then
                        .Cells(85 + k, 95) = ""
                        .Cells(85 + k, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                        .Cells(85 + k, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 2, 1)
                        .Cells(85 + k, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 3, 1)
                        .Cells(85 + k, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)) = 3 Then
                        .Cells(85 + k, 95) = ""
                        .Cells(85 + k, 98) = ""
                        .Cells(85 + k, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                        .Cells(85 + k, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 2, 1)
                        .Cells(85 + k, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)) = 2 Then
                        .Cells(85 + k, 95) = ""
                        .Cells(85 + k, 98) = ""
                        .Cells(85 + k, 101) = ""
                        .Cells(85 + k, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)
                        .Cells(85 + k, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)) = 1 Then
                        .Cells(85 + k, 95) = ""
                        .Cells(85 + k, 98) = ""
                        .Cells(85 + k, 101) = ""
                        .Cells(85 + k, 104) = ""
                        .Cells(85 + k, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(85 + k, 95) = ""
                    .Cells(85 + k, 98) = ""
                    .Cells(85 + k, 101) = ""
                    .Cells(85 + k, 104) = ""
                    .Cells(85 + k, 107) = ""
                End If

                ' Cell 10 goes whole into column 110, with null written as "", as in the first
                ' block.
                .Cells(85 + k, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(10).Value)
            Next k

            ' Third block, another 62 rows down at sheet row 147. Its logic is identical to the
            ' second block's.
            For l = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(147 + l, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(1).Value

                .Cells(147 + l, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 1)
                .Cells(147 + l, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 2, 1)
                .Cells(147 + l, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 3, 1)
                .Cells(147 + l, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 4, 1)
                .Cells(147 + l, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 5, 1)
                .Cells(147 + l, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value) = 4 Then
                    .Cells(147 + l, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                    .Cells(147 + l, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 2, 1)
                    .Cells(147 + l, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 3, 1)
                    .Cells(147 + l, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)

                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value)) = 3 Then
                    .Cells(147 + l, 53) = ""
                    .Cells(147 + l, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                    .Cells(147 + l, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 2, 1)
                    .Cells(147 + l, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                End If


                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value)) = 2 Then
                    .Cells(147 + l, 53) = ""
                    .Cells(147 + l, 56) = ""
                    .Cells(147 + l, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                    .Cells(147 + l, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                End If

                ' As in the second block, the columns for cells 4 and 5 are cleared
                ' unconditionally.
                .Cells(147 + l, 65) = ""
                .Cells(147 + l, 68) = ""
                .Cells(147 + l, 71) = ""
                .Cells(147 + l, 74) = ""
                .Cells(147 + l, 77) = ""
                .Cells(147 + l, 80) = ""
                .Cells(147 + l, 83) = ""
                .Cells(147 + l, 86) = ""


                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value) = False Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value)) = 2 Then
                        .Cells(147 + l, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)
                        .Cells(147 + l, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value)) = 1 Then
                        .Cells(147 + l, 89) = ""
                        .Cells(147 + l, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(147 + l, 89) = ""
                    .Cells(147 + l, 92) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value) = False Then


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 5 Then
                        .Cells(147 + l, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                        .Cells(147 + l, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                        .Cells(147 + l, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 3, 1)
                        .Cells(147 + l, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 4, 1)
                        .Cells(147 + l, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 4 Then
                        .Cells(147 + l, 95) = ""
                        .Cells(147 + l, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                        .Cells(147 + l, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                        .Cells(147 + l, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 3, 1)
                        .Cells(147 + l, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 3 Then
                        .Cells(147 + l, 95) = ""
                        .Cells(147 + l, 98) = ""
                        .Cells(147 + l, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                        .Cells(147 + l, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                        .Cells(147 + l, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 2 Then
                        .Cells(147 + l, 95) = ""
                        .Cells(147 + l, 98) = ""
                        .Cells(147 + l, 101) = ""
                        .Cells(147 + l, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                        .Cells(147 + l, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 1 Then
                        .Cells(147 + l, 95) = ""
                        .Cells(147 + l, 98) = ""
                        .Cells(147 + l, 101) = ""
                        .Cells(147 + l, 104) = ""
                        .Cells(147 + l, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(147 + l, 95) = ""
                    .Cells(147 + l, 98) = ""
                    .Cells(147 + l, 101) = ""
                    .Cells(147 + l, 104) = ""
                    .Cells(147 + l, 107) = ""

                End If

                ' Last per-row write of the third block, matching the first two blocks.
                .Cells(147 + l, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(10).Value)
            Next l

            ' Each block's row 56, 112 or 168 lies 33 rows below its first data row. Column 127
            ' gets 3 in all three, and column 136 gets 1, 2 and 3 in block order. These writes
            ' come after the loops, and no loop writes past column 110, so they are never
            ' overwritten.
            .Cells(56, 127) = 3
            .Cells(56, 136) = 1
            .Cells(112, 127) = 3
            .Cells(112, 136) = 2
            .Cells(168, 127) = 3
            .Cells(168, 136) = 3

        End With

        ''後片付け
        oApp.DisplayAlerts = False

        ' The version string is converted with CDbl. Only at 12 or above is the workbook saved and
        ' closed here. Below that, nothing in this method saves the filled sheet before Quit runs
        ' in the Finally block.
        If CDbl(oApp.Version) >= 12 Then
            ' Built the same way as Fname above, so SaveAs writes over the workbook that was
            ' opened. The overwrite prompt is not shown because DisplayAlerts was set to False
            ' just before.
            SaveFname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Positional arguments skip file format, passwords and backup options, passing only
            ' the access mode. ActiveWorkbook is used rather than xlWork, so the save targets
            ' whichever workbook Excel treats as active.
            oApp.ActiveWorkbook.SaveAs(SaveFname, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close with SaveChanges set to True saves once more before closing.
            oApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on only on the success path. The Catch block leaves them off
        ' instead.
        oApp.DisplayAlerts = True

        Catch
            ' Turning alerts off before rethrowing lets the Quit in Finally close Excel without
            ' prompting to save a half-filled workbook, which could not be answered in a hidden
            ' instance.
            oApp.DisplayAlerts = False
            Throw
        Finally
            ' Disposing the connection closes it. The null test covers failures raised before the
            ' connection was created.
            If cn IsNot Nothing Then cn.Dispose()

        ' References are passed to MRComObject in reverse order of acquisition, from the sheet up
        ' to the Workbooks collection. Quit is called only after that, and the Application object
        ' is passed last.
        MRComObject(xlWorkSheet, False)
        MRComObject(xlWorkSheets, False)
        MRComObject(xlWork, False)
        MRComObject(xlWorkBooks, False)
        ' Quit runs on both paths, so no Excel instance started here is left running after the
        ' method returns.
        oApp.Quit()
        MRComObject(oApp, False)
        End Try


    End Sub
End Module
