' Fills the item rows of a claim-form workbook from the rows of DataGridView2 on 提供サービス_実績フォロー.
' Most numeric values are split into single characters, one per boxed cell, with boxes three
' columns apart. 様式第四5 opens the per-person, per-month workbook in a hidden Excel instance,
' queries an Access table by the on-screen month and 整理番号, writes each grid row, and saves the
' workbook under the same My Documents name. The form's 氏名 and cbo実施年月 text must be set before the
' call, because both the opened path and the saved path are built from them. The Finally block
' releases the sheet, workbook and application objects through MRComObject and quits Excel,
' whether or not the writes succeed.
Imports Microsoft.Office.Interop
Partial Module 帳票様式第四複数公費3作成
    ''' <summary>
    ''' Opens the claim-form workbook for the person and month shown on 提供サービス_実績フォロー, writes each
    ''' DataGridView2 row into sheet row 23 onward, one character per cell, and saves a copy to My
    ''' Documents.
    ''' </summary>
    Public Sub 様式第四5()

        'エクセルブック（帳票）を開く//////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim ExcelApp As Excel.Application
        ' The Workbooks, Workbook and Sheets objects each get their own variable so the Finally
        ' block can pass each one to MRComObject rather than leaving intermediate COM references
        ' unreleased.
        Dim ExcelBooks As Excel.Workbooks
        Dim ExcelBook As Excel.Workbook
        Dim ExcelSheets As Excel.Sheets
        Dim ExcelSheet1 As Excel.Worksheet
        ' CmpMName is assigned only inside the version check near the end, so it stays empty when
        ' Excel reports a version below 12.
        Dim CmpMName As String
        ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enum value, so this
        ' open path and the later SaveAs path come out identical for the same name and month.
        Dim CmpFFileName As String

        ' This workbook must already exist at this path. Open fails otherwise, because the name is
        ' built from the on-screen name and month and never checked.
        CmpFFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

        'ベースとなるエクセルファイルを開く
        ExcelApp = New Excel.Application
        ' Excel is created before Try, so the Finally block always has an instance to quit, even
        ' when opening the workbook or querying the database fails.
        Try
        ExcelBooks = ExcelApp.Workbooks
        ' The third argument is ReadOnly, so False opens the template for writing.
        ExcelBook = ExcelBooks.Open(CmpFFileName, , False)
        ' Item(1) picks the first worksheet by position, so every write below depends on the
        ' template keeping the form as its first sheet.
        ExcelSheets = ExcelBook.Worksheets
        'シートを選択する。

        ExcelSheet1 = ExcelSheets.Item(1)

        'ワークシートを非表示にする。
        ExcelApp.Visible = False
        ExcelApp.Visible = False

        'データセットからデータを探し出す//////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim オレデータベース As OleDb.OleDbConnection
        ' The month is bound to the ? placeholder as a positional OleDb parameter, while 整理番号 is
        ' placed into the SQL text through Val, which reads leading digits only: "12abc" gives 12
        ' and "abc" gives 0.
        Dim オレデータアダプター As OleDb.OleDbDataAdapter
        ' The connection is closed right after Fill, so the database is not held open while the
        ' slower Excel cell writes run.
        Dim OrenoDataTable1 As System.Data.DataTable

        オレデータベース = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        オレデータベース.Open()

        オレデータアダプター = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), オレデータベース)
        オレデータアダプター.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Every value written below comes from DataGridView2, not from this table.
        OrenoDataTable1 = New DataTable
        オレデータアダプター.Fill(OrenoDataTable1)
        オレデータベース.Close()

        ' GyouCount3 is both the zero-based grid row index and the offset from sheet row 23, so a
        ' grid of three rows fills sheet rows 23, 24 and 25.
        Dim GyouCount3 As Integer

        'エクセルファイルにデータを書き込む//////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        With ExcelSheet1
            ' Grid row i goes to sheet row 23 + i. With zero grid rows, no form cells are written.
            For GyouCount3 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                '整理番号
                .Cells(23 + GyouCount3, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(1).Value
                '種類支給限度額
                .Cells(23 + GyouCount3, 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 1)
                ' Each form box holds one character, and boxes are 3 columns apart. A 6-character
                ' value such as "123456" fills columns 35, 38, 41, 44, 47 and 50 with 1 to 6.
                .Cells(23 + GyouCount3, 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 2, 1)
                .Cells(23 + GyouCount3, 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 3, 1)
                .Cells(23 + GyouCount3, 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 4, 1)
                .Cells(23 + GyouCount3, 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 5, 1)
                ' Unlike the fields below, this one has no length check. The Mid calls read fixed
                ' positions, and Right reads the last character whatever the length.
                .Cells(23 + GyouCount3, 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(2).Value, 1)
                '種類数量
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value) = 4 Then
                    ' A 4-character value fills all four boxes from 53 to 62. The 3- and
                    ' 2-character branches below blank the leading boxes so the last character
                    ' always lands in column 62. Other lengths write nothing here and leave the
                    ' template's content.
                    .Cells(23 + GyouCount3, 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                    .Cells(23 + GyouCount3, 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 2, 1)
                    .Cells(23 + GyouCount3, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 3, 1)
                    .Cells(23 + GyouCount3, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                End If
                ' For a 3-character value such as "125", columns 53 to 62 get blank, 1, 2, 5.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value)) = 3 Then
                    .Cells(23 + GyouCount3, 53) = ""
                    .Cells(23 + GyouCount3, 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                    .Cells(23 + GyouCount3, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 2, 1)
                    .Cells(23 + GyouCount3, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                End If
                ' For a 2-character value such as "12", columns 53 to 62 get blank, blank, 1, 2.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value)) = 2 Then
                    .Cells(23 + GyouCount3, 53) = ""
                    .Cells(23 + GyouCount3, 56) = ""
                    .Cells(23 + GyouCount3, 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                    .Cells(23 + GyouCount3, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(3).Value, 1)
                End If
                '種類支給量単位数
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value) Then
                    ' Two characters fill columns 65 and 68. A single character goes to 68 only.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value)) = 2 Then
                        .Cells(23 + GyouCount3, 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value, 1)
                        .Cells(23 + GyouCount3, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value, 1)
                    End If
                    ' In the 1-character branch, column 65 is not written, so it keeps whatever
                    ' the template holds there.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value)) = 1 Then
                        .Cells(23 + GyouCount3, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(4).Value, 1)
                    End If
                Else
                    ' A DBNull value clears both boxes rather than leaving template content in
                    ' them.
                    .Cells(23 + GyouCount3, 65) = ""
                    .Cells(23 + GyouCount3, 68) = ""
                End If
                '介護給付費単位数
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value) Then
                    ' In the 6-character branch, a leading "0" is suppressed, so "012345" gives
                    ' blank, 1, 2, 3, 4, 5 across columns 71 to 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value)) = 6 Then
                        ' Comparing a single character with 0 converts it to a number, so a
                        ' non-digit character here raises an exception instead of being written.
                        .Cells(23 + GyouCount3, 71) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1))
                        .Cells(23 + GyouCount3, 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 2, 1)
                        .Cells(23 + GyouCount3, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 3, 1)
                        .Cells(23 + GyouCount3, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 4, 1)
                        .Cells(23 + GyouCount3, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 5, 1)
                        .Cells(23 + GyouCount3, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                    End If
                    ' Five characters shift one box right. "12345" gives blank, then 1 to 5 in
                    ' columns 74 to 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value)) = 5 Then
                        .Cells(23 + GyouCount3, 71) = ""
                        .Cells(23 + GyouCount3, 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                        .Cells(23 + GyouCount3, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 2, 1)
                        .Cells(23 + GyouCount3, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 3, 1)
                        .Cells(23 + GyouCount3, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 4, 1)
                        .Cells(23 + GyouCount3, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                    End If
                    ' Each shorter length blanks one more leading box, so the last character
                    ' always lands in column 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value)) = 4 Then
                        .Cells(23 + GyouCount3, 71) = ""
                        .Cells(23 + GyouCount3, 74) = ""
                        .Cells(23 + GyouCount3, 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                        .Cells(23 + GyouCount3, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 2, 1)
                        .Cells(23 + GyouCount3, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 3, 1)
                        .Cells(23 + GyouCount3, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                    End If
                    ' The 3-character branch applies the same zero test to its first character.
                    ' "050" gives blank in column 80, then 5 and 0 in 83 and 86, while "123" gives
                    ' 1, 2, 3.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value)) = 3 Then
                        .Cells(23 + GyouCount3, 71) = ""
                        .Cells(23 + GyouCount3, 74) = ""
                        .Cells(23 + GyouCount3, 77) = ""
                        .Cells(23 + GyouCount3, 80) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1))
                        .Cells(23 + GyouCount3, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 2, 1)
                        .Cells(23 + GyouCount3, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                    End If
                    ' Two characters such as "12" give 1 and 2 in columns 83 and 86 with no zero
                    ' test. A length of 1, or over 6, matches no branch and writes nothing to
                    ' these six boxes.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value)) = 2 Then
                        .Cells(23 + GyouCount3, 71) = ""
                        .Cells(23 + GyouCount3, 74) = ""
                        .Cells(23 + GyouCount3, 77) = ""
                        .Cells(23 + GyouCount3, 80) = ""
                        .Cells(23 + GyouCount3, 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                        .Cells(23 + GyouCount3, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(5).Value, 1)
                    End If
                Else
                    ' When the value is DBNull, all six boxes are cleared so the template shows
                    ' nothing there.
                    .Cells(23 + GyouCount3, 71) = ""
                    .Cells(23 + GyouCount3, 74) = ""
                    .Cells(23 + GyouCount3, 77) = ""
                    .Cells(23 + GyouCount3, 80) = ""
                    .Cells(23 + GyouCount3, 83) = ""
                    .Cells(23 + GyouCount3, 86) = ""
                End If
                ' Cell 6 uses the two boxes at 89 and 92, right-aligned like the other fields.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value)) = 2 Then
                        .Cells(23 + GyouCount3, 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value, 1)
                        .Cells(23 + GyouCount3, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value, 1)
                    End If
                    ' The 1-character branch clears column 89 first, so a value such as "7" shows
                    ' blank then 7 instead of keeping template content in the left box.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value)) = 1 Then
                        .Cells(23 + GyouCount3, 89) = ""
                        .Cells(23 + GyouCount3, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + GyouCount3, 89) = ""
                    .Cells(23 + GyouCount3, 92) = ""
                End If
                ' The DBNull test comes first because CStr raises an exception on DBNull.Value.
                ' Without it, every length check below would fail on an empty database value.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value) Then
                    ' Cell 7 uses five boxes from 95 to 107. "1234" gives blank, then 1, 2, 3, 4.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value)) = 5 Then
                        .Cells(23 + GyouCount3, 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                        .Cells(23 + GyouCount3, 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 2, 1)
                        .Cells(23 + GyouCount3, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 3, 1)
                        .Cells(23 + GyouCount3, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 4, 1)
                        .Cells(23 + GyouCount3, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value)) = 4 Then
                        .Cells(23 + GyouCount3, 95) = ""
                        .Cells(23 + GyouCount3, 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                        .Cells(23 + GyouCount3, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 2, 1)
                        .Cells(23 + GyouCount3, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 3, 1)
                        .Cells(23 + GyouCount3, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                    End If
                    ' Three characters such as "123" give blank, blank, 1, 2, 3 across columns 95
                    ' to 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value)) = 3 Then
                        .Cells(23 + GyouCount3, 95) = ""
                        .Cells(23 + GyouCount3, 98) = ""
                        .Cells(23 + GyouCount3, 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                        .Cells(23 + GyouCount3, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 2, 1)
                        .Cells(23 + GyouCount3, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value)) = 2 Then
                        .Cells(23 + GyouCount3, 95) = ""
                        .Cells(23 + GyouCount3, 98) = ""
                        .Cells(23 + GyouCount3, 101) = ""
                        .Cells(23 + GyouCount3, 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                        .Cells(23 + GyouCount3, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1)
                    End If
                    ' A lone "0" is suppressed by the zero test, leaving all five boxes blank,
                    ' while "7" puts 7 in column 107. Lengths over 5 match no branch and write
                    ' nothing here.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value)) = 1 Then
                        .Cells(23 + GyouCount3, 95) = ""
                        .Cells(23 + GyouCount3, 98) = ""
                        .Cells(23 + GyouCount3, 101) = ""
                        .Cells(23 + GyouCount3, 104) = ""
                        .Cells(23 + GyouCount3, 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(7).Value, 1))
                    End If
                Else
                    ' DBNull clears all five boxes, matching the blank result of a lone "0".
                    .Cells(23 + GyouCount3, 95) = ""
                    .Cells(23 + GyouCount3, 98) = ""
                    .Cells(23 + GyouCount3, 101) = ""
                    .Cells(23 + GyouCount3, 104) = ""
                    .Cells(23 + GyouCount3, 107) = ""
                End If
                ' Cell 8 is written whole into one cell rather than split into digits. DBNull
                ' becomes an empty string.
                .Cells(23 + GyouCount3, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(GyouCount3).Cells(10).Value)

            Next

        End With

        ' The save runs only after every grid row has been written. An exception in the row loop
        ' goes straight to Finally, and no copy is saved.
        With ExcelApp
            ' With alerts off, SaveAs overwrites an existing file of the same name without asking.
            ' Alerts are turned back on after the save.
            .DisplayAlerts = False
            ' Version is a string that VB converts to a number for this comparison. Below 12, the
            ' whole block is skipped, so nothing is saved or closed.
            If .Version >= 12 Then 'おそらくOSにより.NET Frameworkのバージョンが異なるため12=Excel2007
                ' The saved name is the one the workbook was opened from in My Documents.
                CmpMName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx" 'エクセル集計表

                ' ActiveWorkbook is the workbook opened above, since it is the only one in this
                ' new Excel instance.
                .ActiveWorkbook.SaveAs(CmpMName)
                提供サービス_実績フォロー.Cursor = Cursors.Default
                ' The workbook has just been saved under the new name, so closing with True writes
                ' to that copy, not the template.
                .ActiveWorkbook.Close(True)
            End If
            ' Alerts are restored even when the version check skipped the save. In that case the
            ' workbook stays open, unsaved, until Finally quits Excel.
            .DisplayAlerts = True
        End With


        Finally
            ' Objects are released from the innermost outward: sheet, sheets, workbook, then the
            ' workbook collection. The application itself is released last, after Quit.
            MRComObject(ExcelSheet1)
            MRComObject(ExcelSheets)
            MRComObject(ExcelBook)
            MRComObject(ExcelBooks)
            ' Alerts are turned off again before Quit so that a workbook still open with unsaved
            ' changes, as after an exception or on an Excel version below 12, is closed without a
            ' save prompt in the hidden instance.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            ' The application reference is released only after Quit, because Quit has to be called
            ' through this reference.
            MRComObject(ExcelApp)
        End Try
    End Sub


End Module
