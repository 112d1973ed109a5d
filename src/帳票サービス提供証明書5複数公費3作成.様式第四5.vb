' Fills an existing Excel workbook in the Documents folder with the rows of DataGridView2 on the
' 提供サービス_実績フォロー form, then saves it back under the same name. Each grid row goes to one sheet row
' starting at row 23, and most numbers are split into one character per boxed cell, right-aligned,
' with unused leading boxes blanked. It also reads 様式第四 for the chosen month and number into a
' DataTable. Excel is started before the Try block, stays hidden, and is always quit in Finally
' and passed to MRComObject.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Module 帳票サービス提供証明書5複数公費3作成

    '提供サービス・実績フォロー画面
    'サービス提供証明書5
    Public Sub 様式第四5()
        Dim cnn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Dim i As Integer

        Dim sWORLD As Excel.Application
        Dim xlWB1 As Excel.Workbook
        Dim xlWB2 As Excel.Workbooks
        Dim strPath As String    'ファイルパスのワーク変数

        Dim sheet1 As Excel.Worksheet  'エクセルシート
        Dim sheets As Excel.Sheets     'ワークシート

        'エクセルオブジェクトを生成します。'
        sWORLD = New Excel.Application
        ' The Application is created before Try so that Finally can always refer to it; if
        ' creating it fails, there is no Excel to quit.
        Try
        xlWB2 = sWORLD.Workbooks

        'エクセルファイルを開きます.
        strPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The file must already exist in Documents with exactly the client name and month shown on
        ' the screen, or Open throws. It is opened writable so the cells can be filled.
        xlWB1 = xlWB2.Open(strPath, , False)

        'シートを設定します。
        sheets = xlWB1.Worksheets
        ' Worksheet indexes start at 1, so this is the first sheet by position, and every cell
        ' below is written to it.
        sheet1 = sheets.Item(1)                         'エクセルシート1

        '以下,エクセル操作'
        'EXCELを非表示
        sWORLD.Visible = False

        sWORLD.Visible = False

        cnn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn.Open()

        ' The month is bound to the ? placeholder, and OleDb matches placeholders by position, not
        ' by the @ name. The number is placed in the SQL text through Val, which keeps only
        ' leading digits, so "12a" becomes 12 and non-numeric text becomes 0.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        da.Fill(dt)
        ' Fill runs to completion before this line, so dt keeps the rows in memory after the
        ' connection is closed.
        cnn.Close()

        With sheet1

            ' Grid row i goes to sheet row 23 + i, so the third grid row (i = 2) lands on row 25.
            ' An empty grid gives an upper bound of -1, and nothing is written.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(23 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                ' Cell 2 is split into six single characters in columns 35 to 50, three columns
                ' apart. For example, "123456" gives 1, 2, 3, 4, 5, 6.
                .Cells(23 + i, 35) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(23 + i, 38) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(23 + i, 41) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(23 + i, 44) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(23 + i, 47) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(23 + i, 50) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                ' Cell 3 is right-aligned into four boxes in columns 53 to 62, and missing leading
                ' digits become blanks. For example, "123" gives "", 1, 2, 3. Lengths other than
                ' 2, 3 or 4 write none of these boxes.
                If VB.Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(23 + i, 53) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 56) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 59) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(23 + i, 62) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 59) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 62) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                    .Cells(23 + i, 62) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                ' Cell 4 fills two boxes in columns 65 and 68. For a one-digit value, only the
                ' right-hand box 68 is written.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(23 + i, 65) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(23 + i, 68) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)

                    End If
                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(23 + i, 68) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If

                Else
                    ' The workbook is saved over the same file it was opened from. Blanks must be
                    ' written here, or values from an earlier run would stay in these boxes.
                    .Cells(23 + i, 65) = ""
                    .Cells(23 + i, 68) = ""

                End If

                ' Cell 5 is right-aligned into six boxes in columns 71 to 86. Each length branch
                ' blanks the leading boxes it does not use.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then

                    ' For a six-digit value, a 0 in the first box prints as blank, while
                    ' the other boxes print 0. For example "012340" gives "", 1, 2, 3, 4, 0. The
                    ' digit is compared as a number because Option Strict is Off.
                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        .Cells(23 + i, 71) = VB.IIf(VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 74) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 77) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 80) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 83) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(23 + i, 86) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    ' For five digits, only the first box is blanked. For example, "12345" gives
                    ' "", 1, 2, 3, 4, 5. The four-digit and two-digit branches below shift the
                    ' value one or two more boxes to the right in the same way.
                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 77) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 80) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 83) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 86) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 80) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 83) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 86) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If

                    ' For a three-digit value, a 0 in the hundreds box prints as blank,
                    ' so "050" gives "", 5, 0 in boxes 80 to 86.
                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = VB.IIf(VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 83) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 86) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If


                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = ""
                        .Cells(23 + i, 83) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 86) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else

                    ' A null value clears all six boxes, so nothing from the previously saved
                    ' sheet is left in them.
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""


                End If

                ' Cell 6 uses boxes 89 and 92. A one-digit value blanks 89 and puts the digit in
                ' 92, so "7" gives "", 7.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then

                        .Cells(23 + i, 89) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(23 + i, 92) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""

                End If

                ' Cell 7 is right-aligned into five boxes in columns 95 to 107, for example "345"
                ' gives "", "", 3, 4, 5.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then


                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(23 + i, 95) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 98) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 101) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 104) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(23 + i, 107) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 101) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 104) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 107) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 104) = VB.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 107) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = VB.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 107) = VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If VB.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        ' For a single digit, a 0 prints as blank, so "0" leaves all five boxes
                        ' empty, while "7" gives "", "", "", "", 7.
                        .Cells(23 + i, 107) = VB.IIf(VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", VB.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""

                End If


                ' Column 110 takes grid cell 10 unchanged, or an empty string when it is null. IIf
                ' evaluates both branches, and reading the Value property is harmless here.
                .Cells(23 + i, 110) = VB.IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

        End With

        ' With alerts off, SaveAs to the path of the already open file replaces it without asking
        ' for confirmation.
        sWORLD.DisplayAlerts = False

        ' Version is a string such as "16.0", and it is compared as a number because Option Strict
        ' is Off. Version 12 is the first to use the .xlsx format. On an older Excel nothing is
        ' saved, and Quit in Finally discards the changes.
        If sWORLD.Version >= 12 Then

            Dim myPath As String    'FilePathのワーク変数
            Dim myName As String    'FileNameのワーク変数
            Dim myBook As String    'BookPathのワーク変数

            'ファイルの設定'
            myPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            ' The name starts with a backslash because the Personal folder path has no trailing
            ' separator. The saved name is the one the workbook was opened under.
            myName = "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' myBook is built the same way as strPath, so the workbook is saved over the file it
            ' was opened from.
            myBook = myPath & myName

            '保存'
            sWORLD.ActiveWorkbook.SaveAs(myBook)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            '作業用のExcelを閉じます。'
            sWORLD.ActiveWorkbook.Close(True)

        End If
        ' This line is reached only when every step above succeeded. After an exception, control
        ' goes straight to Finally.
        sWORLD.DisplayAlerts = True
        Finally
            ' Alerts are turned off again so that Quit does not ask to save a workbook that is
            ' still open. That is the case on an older Excel or after an exception.
            sWORLD.DisplayAlerts = False
            sWORLD.Quit()
            ' MRComObject receives the Application only after Quit has been called, so Excel has
            ' finished closing its workbooks first.
            MRComObject(sWORLD)
        End Try

    End Sub
End Module
