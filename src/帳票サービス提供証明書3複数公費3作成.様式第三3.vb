' Fills an existing Excel workbook in the user's Documents folder with the rows of DataGridView2
' on the form 提供サービス_実績フォロー and with one 様式第三 record read from an Access database, then saves the
' workbook back under the same name. 様式第三3 starts a hidden Excel instance and opens the workbook.
' It then queries the database by 実施年月 and 整理番号 and makes three passes over the grid, writing each
' grid row into the blocks that start at sheet rows 26, 88 and 135. Most values are split one
' character per cell, with the cells three columns apart, and many are right-aligned by length so
' that their last character lands in a fixed column. The four service contents and codes of the
' record are then copied into three blocks 56 rows apart, and the Finally block quits Excel
' whether or not the writes succeed.
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書3複数公費3作成
    ''' <summary>
    ''' Every input is read directly from My.Forms.提供サービス_実績フォロー, so 氏名, cbo実施年月, txt整理番号 and
    ''' DataGridView2 must already be filled before the call. The workbook named from 氏名 and cbo実施年月
    ''' must already exist, because it is opened and never created here.
    ''' </summary>
    Public Sub 様式第三3()

        ' The Excel instance is created before Try. Any failure after this point, such as a
        ' missing workbook file or a failed query, still reaches the Finally block that quits this
        ' instance.
        Dim ap As New Microsoft.Office.Interop.Excel.Application
        Try
        Dim bb As Workbooks = ap.Workbooks
        ' The workbook must already exist in Documents under a name built from the form's 氏名
        ' and 実施年月, in the form "サービス提供証明書3複数公費1(氏名_実施年月).xlsx". The third argument, ReadOnly, is
        ' False, so the file is opened writable.
        Dim bk As Workbook = bb.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費1(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        ' Item(1) picks the first worksheet by position, because Excel collections start at 1.
        ' Every cell write below goes to this one sheet.
        Dim st As Sheets = bk.Worksheets
        Dim sh As Microsoft.Office.Interop.Excel.Worksheet = st.Item(1)

        ' Keeping the instance hidden means the user sees no Excel window while the cells are
        ' filled and saved.
        ap.Visible = False

        ap.Visible = False

        ' The connection is used only to fill the DataTable and is closed before any cell is
        ' written. From then on, the record's values come from ds alone.
        Dim conn As New OleDb.OleDbConnection
        Dim sql As String
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As System.Data.DataTable

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so the program must
        ' run as 32-bit for Open to succeed against this .mdb path.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        conn.Open()

        ' OleDb binds the ? placeholders by position and ignores the parameter names. The two
        ' AddWithValue calls below must therefore stay in the same order as 実施年月 and 整理番号 in the
        ' WHERE clause.
        sql = "SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?"
        da = New OleDb.OleDbDataAdapter(sql, conn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading numeric part of the text and returns a Double. "12" and "12abc"
        ' both give 12, while empty or non-numeric text gives 0, which matches only a record whose
        ' 整理番号 is 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text))

        ds = New System.Data.DataTable
        ' Only ds(0) is used later, by the loops for the service contents and codes. If no record
        ' matches, those reads fail after the grid rows have already been written, and the changes
        ' are lost when Finally quits Excel with alerts off.
        da.Fill(ds)
        conn.Close()

        Dim i As Integer
        ' Grid row i goes to sheet row 26 + i, so grid row 0 lands on row 26 and grid row 4 on row
        ' 30. Each field has fixed columns, with its character cells three columns apart.
        For i = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' The date in Cells(1) is written whole into column 6 and is not split.
            sh.Cells(26 + i, 6) = My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value '日付

            ' The start time in Cells(2) is split by position, not by length: Left takes character
            ' 1, Mid takes characters 2 to 5, and Right takes the last character. "123456" fills
            ' columns 35, 38, 41, 44, 47 and 50 with 1 to 6. There is no length test here, unlike
            ' the fields that follow.
            sh.Cells(26 + i, 35) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間1
            sh.Cells(26 + i, 38) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1) '開始時間2
            sh.Cells(26 + i, 41) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1) '開始時間3
            sh.Cells(26 + i, 44) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1) '開始時間4
            sh.Cells(26 + i, 47) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1) '開始時間5
            sh.Cells(26 + i, 50) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間6

            ' The end time in Cells(3) is right-aligned into columns 53, 56, 59 and 62. Four
            ' characters fill all four cells, three leave 53 blank, and two leave 53 and 56 blank,
            ' so "930" gives "", 9, 3, 0. Any other length writes none of these cells, and they
            ' keep whatever the sheet already held.
            If Len(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                sh.Cells(26 + i, 53) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間1
                sh.Cells(26 + i, 56) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間2
                sh.Cells(26 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1) '終了時間3
                sh.Cells(26 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            ' The length tests are separate If blocks rather than ElseIf, but a value has only one
            ' length, so at most one of them writes.
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                sh.Cells(26 + i, 53) = "" '終了時間1
                sh.Cells(26 + i, 56) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間2
                sh.Cells(26 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間3
                sh.Cells(26 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            ' With two characters, "45" puts 4 in column 59 and 5 in column 62, and columns 53 and
            ' 56 are cleared.
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                sh.Cells(26 + i, 53) = "" '終了時間1
                sh.Cells(26 + i, 56) = "" '終了時間2
                sh.Cells(26 + i, 59) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間3
                sh.Cells(26 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If

            ' For Cells(4), DBNull clears both columns 65 and 68, and two characters fill both. A
            ' single character writes only column 68 and leaves 65 as the sheet held it, so "5"
            ' puts 5 in column 68. A length of 0 or more than 2 writes nothing.
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                    sh.Cells(26 + i, 65) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1) '介護時間1
                    sh.Cells(26 + i, 68) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1) '介護時間2
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                    sh.Cells(26 + i, 68) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1) '介護時間2
                End If
            Else
                sh.Cells(26 + i, 65) = "" '介護時間1
                sh.Cells(26 + i, 68) = "" '介護時間2
            End If

            ' When Cells(5) is DBNull, the Else branch clears all six columns from 71 to 86.
            ' Otherwise, the length of the value picks which of the blocks below writes.
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                    ' The first character is compared with the number 0, so a "0" in
                    ' the first cell is printed blank while other zeros are kept. "012345"
                    ' fills columns 71 to 86 with "", 1, 2, 3, 4, 5.
                    sh.Cells(26 + i, 71).Value = IIf(Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)) '日常生活援助1
                    sh.Cells(26 + i, 74) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1) '日常生活援助2
                    sh.Cells(26 + i, 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1) '日常生活援助3
                    sh.Cells(26 + i, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1) '日常生活援助4
                    sh.Cells(26 + i, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1) '日常生活援助5
                    sh.Cells(26 + i, 86).Value = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助6
                End If
                ' Shorter values are right-aligned so the last character always lands in column
                ' 86. A five-character value leaves 71 blank and starts at 74. Only the six- and
                ' three-character cases blank a leading zero. A length of 1 or over 6 writes
                ' nothing, and these cells keep what the template holds.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                    sh.Cells(26 + i, 71) = "" '日常生活援助1
                    sh.Cells(26 + i, 74) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助2
                    sh.Cells(26 + i, 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1) '日常生活援助3
                    sh.Cells(26 + i, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1) '日常生活援助4
                    sh.Cells(26 + i, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1) '日常生活援助5
                    sh.Cells(26 + i, 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助6
                End If
                ' A four-character value starts at column 77, so "1200" gives "", "", 1, 2, 0, 0
                ' across columns 71 to 86.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                    sh.Cells(26 + i, 71) = "" '日常生活援助1
                    sh.Cells(26 + i, 74) = "" '日常生活援助2
                    sh.Cells(26 + i, 77) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助3
                    sh.Cells(26 + i, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1) '日常生活援助4
                    sh.Cells(26 + i, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1) '日常生活援助5
                    sh.Cells(26 + i, 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助6
                End If
                ' In the IIf below, comparing the first character with the Integer 0 converts that
                ' character to a number. A digit other than 0 is written as it stands, while a
                ' non-digit makes the conversion throw and ends the whole run through Finally.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                    sh.Cells(26 + i, 71) = "" '日常生活援助1
                    sh.Cells(26 + i, 74) = "" '日常生活援助2
                    sh.Cells(26 + i, 77) = "" '日常生活援助3
                    ' A three-character value fills 80, 83 and 86, with a leading zero blanked:
                    ' "050" gives "", 5, 0.
                    sh.Cells(26 + i, 80).Value = IIf(Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)) '日常生活援助4
                    sh.Cells(26 + i, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1) '日常生活援助5
                    sh.Cells(26 + i, 86).Value = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助6
                End If
                ' A two-character value clears columns 71 to 80 and writes "30" as 3 in column 83
                ' and 0 in column 86, without blanking a leading zero.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                    sh.Cells(26 + i, 71) = "" '日常生活援助1
                    sh.Cells(26 + i, 74) = "" '日常生活援助2
                    sh.Cells(26 + i, 77) = "" '日常生活援助3
                    sh.Cells(26 + i, 80) = "" '日常生活援助4
                    sh.Cells(26 + i, 83) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助5
                    sh.Cells(26 + i, 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) '日常生活援助6
                End If
            Else
                sh.Cells(26 + i, 71) = "" '日常生活援助1
                sh.Cells(26 + i, 74) = "" '日常生活援助2
                sh.Cells(26 + i, 77) = "" '日常生活援助3
                sh.Cells(26 + i, 80) = "" '日常生活援助4
                sh.Cells(26 + i, 83) = "" '日常生活援助5
                sh.Cells(26 + i, 86) = "" '日常生活援助6
            End If

            ' For Cells(6), two characters fill columns 89 and 92, and a single character clears
            ' 89 and goes into 92, so "3" gives "", 3. DBNull clears both columns, and any other
            ' length writes nothing.
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    sh.Cells(26 + i, 89) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護1
                    sh.Cells(26 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    sh.Cells(26 + i, 89) = "" '身体介護1
                    sh.Cells(26 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
            Else
                sh.Cells(26 + i, 89) = "" '身体介護1
                sh.Cells(26 + i, 92) = "" '身体介護2
            End If

            ' Cells(7) is right-aligned across columns 95 to 107 so that its last character always
            ' lands in column 107. "1230" gives "", 1, 2, 3, 0. Lengths of 5 down to 1 are
            ' handled, and a longer value writes nothing.
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    sh.Cells(26 + i, 95) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間1
                    sh.Cells(26 + i, 98) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間2
                    sh.Cells(26 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間3
                    sh.Cells(26 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1) '中断時間4
                    sh.Cells(26 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    sh.Cells(26 + i, 95) = "" '中断時間1
                    sh.Cells(26 + i, 98) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間2
                    sh.Cells(26 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間3
                    sh.Cells(26 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間4
                    sh.Cells(26 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    sh.Cells(26 + i, 95) = "" '中断時間1
                    sh.Cells(26 + i, 98) = "" '中断時間2
                    sh.Cells(26 + i, 101) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間3
                    sh.Cells(26 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間4
                    sh.Cells(26 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    sh.Cells(26 + i, 95) = "" '中断時間1
                    sh.Cells(26 + i, 98) = "" '中断時間2
                    sh.Cells(26 + i, 101) = "" '中断時間3
                    sh.Cells(26 + i, 104) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間4
                    sh.Cells(26 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    sh.Cells(26 + i, 95) = "" '中断時間1
                    sh.Cells(26 + i, 98) = "" '中断時間2
                    sh.Cells(26 + i, 101) = "" '中断時間3
                    sh.Cells(26 + i, 104) = "" '中断時間4
                    ' Only the single-character case blanks a zero, so "0" leaves all five cells
                    ' empty while "00" writes 0 into columns 104 and 107. As with the other
                    ' comparisons with 0, a non-digit character here makes the numeric conversion
                    ' throw.
                    sh.Cells(26 + i, 107).Value = IIf(Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)) '中断時間5
                End If
            Else
                sh.Cells(26 + i, 95) = "" '中断時間1
                sh.Cells(26 + i, 98) = "" '中断時間2
                sh.Cells(26 + i, 101) = "" '中断時間3
                sh.Cells(26 + i, 104) = "" '中断時間4
                sh.Cells(26 + i, 107) = "" '中断時間5
            End If

            ' IIf evaluates both of its branches, and both are only reads of the same cell. A
            ' DBNull total becomes an empty cell, and any other value is written whole into column
            ' 110.
            sh.Cells(26 + i, 110).Value = IIf(IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) '合計時間
        Next

        ' The second pass writes the same grid rows into the block that starts at sheet row 88, so
        ' grid row 0 goes to row 88. The date, start, end, 身体介護, 中断時間 and total columns follow the
        ' same rules as the first pass.
        For i = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.RowCount - 1
            sh.Cells(88 + i, 6) = My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value '日付

            sh.Cells(88 + i, 35) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間1
            sh.Cells(88 + i, 38) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1) '開始時間2
            sh.Cells(88 + i, 41) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1) '開始時間3
            sh.Cells(88 + i, 44) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1) '開始時間4
            sh.Cells(88 + i, 47) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1) '開始時間5
            sh.Cells(88 + i, 50) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間6

            If Len(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                sh.Cells(88 + i, 53) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間1
                sh.Cells(88 + i, 56) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間2
                sh.Cells(88 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1) '終了時間3
                sh.Cells(88 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                sh.Cells(88 + i, 53) = "" '終了時間1
                sh.Cells(88 + i, 56) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間2
                sh.Cells(88 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間3
                sh.Cells(88 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                sh.Cells(88 + i, 53) = "" '終了時間1
                sh.Cells(88 + i, 56) = "" '終了時間2
                sh.Cells(88 + i, 59) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間3
                sh.Cells(88 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If

            ' In this block, columns 65 to 86 are always cleared and are never filled from
            ' Cells(4) or Cells(5), whatever the grid holds.
            sh.Cells(88 + i, 65) = "" '介護時間1
            sh.Cells(88 + i, 68) = "" '介護時間2

            sh.Cells(88 + i, 71) = "" '日常生活援助1
            sh.Cells(88 + i, 74) = "" '日常生活援助2
            sh.Cells(88 + i, 77) = "" '日常生活援助3
            sh.Cells(88 + i, 80) = "" '日常生活援助4
            sh.Cells(88 + i, 83) = "" '日常生活援助5
            sh.Cells(88 + i, 86) = "" '日常生活援助6

            ' Cells(6) follows the same length rules as in the first pass, with the row offset
            ' being the only difference.
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    sh.Cells(88 + i, 89) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護1
                    sh.Cells(88 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    sh.Cells(88 + i, 89) = "" '身体介護1
                    sh.Cells(88 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
            Else
                sh.Cells(88 + i, 89) = "" '身体介護1
                sh.Cells(88 + i, 92) = "" '身体介護2
            End If

            ' The 中断時間 columns follow the same right-aligned layout as in the first pass,
            ' including blanking a single "0".
            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    sh.Cells(88 + i, 95) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間1
                    sh.Cells(88 + i, 98) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間2
                    sh.Cells(88 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間3
                    sh.Cells(88 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1) '中断時間4
                    sh.Cells(88 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    sh.Cells(88 + i, 95) = "" '中断時間1
                    sh.Cells(88 + i, 98) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間2
                    sh.Cells(88 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間3
                    sh.Cells(88 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間4
                    sh.Cells(88 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    sh.Cells(88 + i, 95) = "" '中断時間1
                    sh.Cells(88 + i, 98) = "" '中断時間2
                    sh.Cells(88 + i, 101) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間3
                    sh.Cells(88 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間4
                    sh.Cells(88 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    sh.Cells(88 + i, 95) = "" '中断時間1
                    sh.Cells(88 + i, 98) = "" '中断時間2
                    sh.Cells(88 + i, 101) = "" '中断時間3
                    sh.Cells(88 + i, 104) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間4
                    sh.Cells(88 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    sh.Cells(88 + i, 95) = "" '中断時間1
                    sh.Cells(88 + i, 98) = "" '中断時間2
                    sh.Cells(88 + i, 101) = "" '中断時間3
                    sh.Cells(88 + i, 104) = "" '中断時間4
                    sh.Cells(88 + i, 107).Value = IIf(Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)) '中断時間5
                End If
            Else
                sh.Cells(88 + i, 95) = "" '中断時間1
                sh.Cells(88 + i, 98) = "" '中断時間2
                sh.Cells(88 + i, 101) = "" '中断時間3
                sh.Cells(88 + i, 104) = "" '中断時間4
                sh.Cells(88 + i, 107) = "" '中断時間5
            End If

            sh.Cells(88 + i, 110).Value = IIf(IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) '合計時間
        Next

        ' The third pass repeats the second pass's layout in the block starting at sheet row 135,
        ' so grid row 3 goes to row 138. Columns 65 to 86 are again always cleared.
        For i = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.RowCount - 1
            sh.Cells(135 + i, 6) = My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value '日付

            sh.Cells(135 + i, 35) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間1
            sh.Cells(135 + i, 38) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1) '開始時間2
            sh.Cells(135 + i, 41) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1) '開始時間3
            sh.Cells(135 + i, 44) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1) '開始時間4
            sh.Cells(135 + i, 47) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1) '開始時間5
            sh.Cells(135 + i, 50) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1) '開始時間6

            If Len(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                sh.Cells(135 + i, 53) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間1
                sh.Cells(135 + i, 56) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間2
                sh.Cells(135 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1) '終了時間3
                sh.Cells(135 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                sh.Cells(135 + i, 53) = "" '終了時間1
                sh.Cells(135 + i, 56) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間2
                sh.Cells(135 + i, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1) '終了時間3
                sh.Cells(135 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                sh.Cells(135 + i, 53) = "" '終了時間1
                sh.Cells(135 + i, 56) = "" '終了時間2
                sh.Cells(135 + i, 59) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間3
                sh.Cells(135 + i, 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1) '終了時間4
            End If

            ' The same unconditional clearing of columns 65 to 86 as in the second pass applies
            ' here.
            sh.Cells(135 + i, 65) = "" '介護時間1
            sh.Cells(135 + i, 68) = "" '介護時間2

            sh.Cells(135 + i, 71) = "" '日常生活援助1
            sh.Cells(135 + i, 74) = "" '日常生活援助2
            sh.Cells(135 + i, 77) = "" '日常生活援助3
            sh.Cells(135 + i, 80) = "" '日常生活援助4
            sh.Cells(135 + i, 83) = "" '日常生活援助5
            sh.Cells(135 + i, 86) = "" '日常生活援助6

            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    sh.Cells(135 + i, 89) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護1
                    sh.Cells(135 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    sh.Cells(135 + i, 89) = "" '身体介護1
                    sh.Cells(135 + i, 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1) '身体介護2
                End If
            Else
                sh.Cells(135 + i, 89) = "" '身体介護1
                sh.Cells(135 + i, 92) = "" '身体介護2
            End If

            If Not IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    sh.Cells(135 + i, 95) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間1
                    sh.Cells(135 + i, 98) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間2
                    sh.Cells(135 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間3
                    sh.Cells(135 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1) '中断時間4
                    sh.Cells(135 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    sh.Cells(135 + i, 95) = "" '中断時間1
                    sh.Cells(135 + i, 98) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間2
                    sh.Cells(135 + i, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間3
                    sh.Cells(135 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1) '中断時間4
                    sh.Cells(135 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    sh.Cells(135 + i, 95) = "" '中断時間1
                    sh.Cells(135 + i, 98) = "" '中断時間2
                    sh.Cells(135 + i, 101) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間3
                    sh.Cells(135 + i, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1) '中断時間4
                    sh.Cells(135 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    sh.Cells(135 + i, 95) = "" '中断時間1
                    sh.Cells(135 + i, 98) = "" '中断時間2
                    sh.Cells(135 + i, 101) = "" '中断時間3
                    sh.Cells(135 + i, 104) = Microsoft.VisualBasic.Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間4
                    sh.Cells(135 + i, 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) '中断時間5
                End If
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    sh.Cells(135 + i, 95) = "" '中断時間1
                    sh.Cells(135 + i, 98) = "" '中断時間2
                    sh.Cells(135 + i, 101) = "" '中断時間3
                    sh.Cells(135 + i, 104) = "" '中断時間4
                    sh.Cells(135 + i, 107).Value = IIf(Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)) '中断時間5
                End If
            Else
                sh.Cells(135 + i, 95) = "" '中断時間1
                sh.Cells(135 + i, 98) = "" '中断時間2
                sh.Cells(135 + i, 101) = "" '中断時間3
                sh.Cells(135 + i, 104) = "" '中断時間4
                sh.Cells(135 + i, 107) = "" '中断時間5
            End If

            ' The total is written the same way as in the other two passes, with DBNull giving an
            ' empty cell.
            sh.Cells(135 + i, 110).Value = IIf(IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) '合計時間
        Next

        ' 45 + 56 * (j - 1) gives 45, 101 and 157 for j = 1, 2 and 3. The four service lines use
        ' that row and the three rows after it, so j = 2 writes rows 101 to 104. The same ds(0)
        ' values are written into all three blocks.
        For j = 1 To 3

            ' Null fields reach this code as "" from ToString and are written as empty cells.
            If Not IsDBNull(ds(0).Item("サービス内容1").ToString) Then
                ' A value of at least five characters that ends in 食費 is printed as 食費. Failing
                ' that, a value ending in 室 is printed as 居住費, and anything else is written
                ' unchanged. A four-character value ending in 食費 fails the length test and is
                ' printed as it stands, while "個室" becomes 居住費.
                sh.Cells(45 + 56 * (j - 1), 6).Value = IIf(Len(ds(0).Item("サービス内容1").ToString) >= 5 And ds(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容1").ToString Like "*室", "居住費", ds(0).Item("サービス内容1").ToString)) '内容
            End If

            If Not IsDBNull(ds(0).Item("サービス内容2").ToString) Then
                ' The same content mapping is applied to サービス内容2 on the second row of the block.
                sh.Cells(46 + 56 * (j - 1), 6).Value = IIf(Len(ds(0).Item("サービス内容2").ToString) >= 5 And ds(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容2").ToString Like "*室", "居住費", ds(0).Item("サービス内容2").ToString)) '内容
            End If

            If Not IsDBNull(ds(0).Item("サービス内容3").ToString) Then
                ' サービス内容3 goes to the third row of the block with the same mapping.
                sh.Cells(47 + 56 * (j - 1), 6).Value = IIf(Len(ds(0).Item("サービス内容3").ToString) >= 5 And ds(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容3").ToString Like "*室", "居住費", ds(0).Item("サービス内容3").ToString)) '内容
            End If

            If Not IsDBNull(ds(0).Item("サービス内容4").ToString) Then
                ' サービス内容4 fills the last of the four rows, 48 + 56 * (j - 1).
                sh.Cells(48 + 56 * (j - 1), 6).Value = IIf(Len(ds(0).Item("サービス内容4").ToString) >= 5 And ds(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(ds(0).Item("サービス内容4").ToString Like "*室", "居住費", ds(0).Item("サービス内容4").ToString)) '内容
            End If

        Next

        ' Each service code is split by position across columns 25, 28, 31, 34, 37 and 40, so
        ' "123456" fills them with 1 to 6. A null field reaches this code as "" from ToString, so
        ' all six cells are written blank.
        For j = 1 To 3
            If Not IsDBNull(ds(0).Item("サービスコード1").ToString) Then
                sh.Cells(45 + 56 * (j - 1), 25) = Microsoft.VisualBasic.Left(ds(0).Item("サービスコード1").ToString, 1) '基準該当コード1
                sh.Cells(45 + 56 * (j - 1), 28) = Mid(ds(0).Item("サービスコード1").ToString, 2, 1) '基準該当コード2
                sh.Cells(45 + 56 * (j - 1), 31) = Mid(ds(0).Item("サービスコード1").ToString, 3, 1) '基準該当コード3
                sh.Cells(45 + 56 * (j - 1), 34) = Mid(ds(0).Item("サービスコード1").ToString, 4, 1) '基準該当コード4
                sh.Cells(45 + 56 * (j - 1), 37) = Mid(ds(0).Item("サービスコード1").ToString, 5, 1) '基準該当コード5
                sh.Cells(45 + 56 * (j - 1), 40) = Microsoft.VisualBasic.Right(ds(0).Item("サービスコード1").ToString, 1) '基準該当コード6
            End If
            ' サービスコード2 is split into the same six columns, one row below サービスコード1.
            If Not IsDBNull(ds(0).Item("サービスコード2").ToString) Then
                sh.Cells(46 + 56 * (j - 1), 25) = Microsoft.VisualBasic.Left(ds(0).Item("サービスコード2").ToString, 1) '基準該当コード1
                sh.Cells(46 + 56 * (j - 1), 28) = Mid(ds(0).Item("サービスコード2").ToString, 2, 1) '基準該当コード2
                sh.Cells(46 + 56 * (j - 1), 31) = Mid(ds(0).Item("サービスコード2").ToString, 3, 1) '基準該当コード3
                sh.Cells(46 + 56 * (j - 1), 34) = Mid(ds(0).Item("サービスコード2").ToString, 4, 1) '基準該当コード4
                sh.Cells(46 + 56 * (j - 1), 37) = Mid(ds(0).Item("サービスコード2").ToString, 5, 1) '基準該当コード5
                sh.Cells(46 + 56 * (j - 1), 40) = Microsoft.VisualBasic.Right(ds(0).Item("サービスコード2").ToString, 1) '基準該当コード6
            End If
            ' サービスコード3 uses row 47 + 56 * (j - 1), with the same position split.
            If Not IsDBNull(ds(0).Item("サービスコード3").ToString) Then
                sh.Cells(47 + 56 * (j - 1), 25) = Microsoft.VisualBasic.Left(ds(0).Item("サービスコード3").ToString, 1) '基準該当コード1
                sh.Cells(47 + 56 * (j - 1), 28) = Mid(ds(0).Item("サービスコード3").ToString, 2, 1) '基準該当コード2
                sh.Cells(47 + 56 * (j - 1), 31) = Mid(ds(0).Item("サービスコード3").ToString, 3, 1) '基準該当コード3
                sh.Cells(47 + 56 * (j - 1), 34) = Mid(ds(0).Item("サービスコード3").ToString, 4, 1) '基準該当コード4
                sh.Cells(47 + 56 * (j - 1), 37) = Mid(ds(0).Item("サービスコード3").ToString, 5, 1) '基準該当コード5
                sh.Cells(47 + 56 * (j - 1), 40) = Microsoft.VisualBasic.Right(ds(0).Item("サービスコード3").ToString, 1) '基準該当コード6
            End If
            ' サービスコード4 fills the last of the four rows of each block.
            If Not IsDBNull(ds(0).Item("サービスコード4").ToString) Then
                sh.Cells(48 + 56 * (j - 1), 25) = Microsoft.VisualBasic.Left(ds(0).Item("サービスコード4").ToString, 1) '基準該当コード1
                sh.Cells(48 + 56 * (j - 1), 28) = Mid(ds(0).Item("サービスコード4").ToString, 2, 1) '基準該当コード2
                sh.Cells(48 + 56 * (j - 1), 31) = Mid(ds(0).Item("サービスコード4").ToString, 3, 1) '基準該当コード3
                sh.Cells(48 + 56 * (j - 1), 34) = Mid(ds(0).Item("サービスコード4").ToString, 4, 1) '基準該当コード4
                sh.Cells(48 + 56 * (j - 1), 37) = Mid(ds(0).Item("サービスコード4").ToString, 5, 1) '基準該当コード5
                sh.Cells(48 + 56 * (j - 1), 40) = Microsoft.VisualBasic.Right(ds(0).Item("サービスコード4").ToString, 1) '基準該当コード6
            End If

        Next

        sh = Nothing


        ' xlNoChange (1) is passed as the seventh SaveAs argument, AccessMode, so the workbook's
        ' access mode stays as it is.
        Const xlNoChange = 1
        ' Turning alerts off stops Excel from asking whether to replace the file. SaveAs writes to
        ' the very path the workbook was opened from, because Personal and MyDocuments name the
        ' same folder.
        ap.DisplayAlerts = False
        ' ap.Version is a string that is converted to a number for this comparison. If the test
        ' fails, nothing is saved or closed here, and the Quit in Finally, with alerts off,
        ' discards every cell written above.
        If ap.Version >= 12 Then
            ' bk is the only workbook this Excel instance opened, so ActiveWorkbook refers to it.
            ' The file name is the one it was opened under, in the user's Documents folder.
            ap.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書3複数公費1(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , , , , , xlNoChange)
            ' The form's cursor is reset only in this branch, after the save succeeds. An
            ' exception before this line leaves the cursor as it was.
            My.Forms.提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves the workbook again as it closes. Because alerts are still off, no
            ' prompt appears.
            ap.ActiveWorkbook.Close(True)
        End If
        ' Alerts are switched back on here, but Finally switches them off again before Quit.
        ap.DisplayAlerts = True
        Finally
            ' Finally runs after success and after any exception in the Try. Because alerts are
            ' off, Quit closes any workbook still open without asking and without saving it, so a
            ' run that failed partway leaves the file on disk as it was before the call.
            ap.DisplayAlerts = False
            ap.Quit()
            MRComObject(ap)
        End Try
    End Sub
End Module
