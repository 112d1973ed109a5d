' Fills an Excel template for a care-benefit statement with one record from the Access table 様式第四
' and saves it as an .xlsx file in the user's Documents folder. The record is chosen by the 実施年月
' and 整理番号 shown on the form 提供サービス_実績フォロー. The same values are written into three copies of the
' form stacked on one sheet, each copy 64 rows and 801.75 points below the one before. Digits go
' one per cell, and era, sex and care level are marked by drawing unfilled ovals over the printed
' choices. Excel and the database connection each sit in a Try/Finally, so the connection is
' closed and Excel is quit even when filling fails.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Module 帳票様式第四複数公費3作成
    ''' <summary>
    ''' Reads its inputs from the controls on 提供サービス_実績フォロー, so that form must already hold the
    ''' name, the year-month and the 整理番号 before the call. The output path is built from the same 氏名
    ''' and cbo実施年月 text in both the delete step and the save step, so the two expressions must stay
    ''' identical.
    ''' </summary>
    Public Sub 様式第四1()
        '既存ファイル削除
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                       "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            ' Deleting any earlier output for the same person and month first means the later
            ' SaveAs writes to a free path.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                 "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'EXCEL起動
        Dim oExcel As New Microsoft.Office.Interop.Excel.Application
        ' The workbook, sheet collection and sheet handles are declared before the Try so that the
        ' outer Finally can pass each one to MRComObject.
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheets_a As Microsoft.Office.Interop.Excel.Sheets
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim SfilePath As String
        ' The outer Try covers everything after Excel starts, so its Finally quits Excel whether
        ' the report is saved or an exception escapes.
        Try

        'テンプレートファイルオープン
        oBooks = oExcel.Workbooks
        ' The template is read from a fixed folder on drive C, the same folder that holds the
        ' database file opened below.
        SfilePath = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第四複数公費1）.xltx"
        ' The omitted second argument leaves UpdateLinks at its default, and False is the ReadOnly
        ' argument, so the workbook opens for editing.
        oBook = oBooks.Open(SfilePath, , False)
        oSheets_a = oBook.Worksheets
        ' Only the first worksheet is filled; all three copies of the form live on it.
        oSheet = oSheets_a.Item(1)
        ' Excel stays hidden for the whole run.
        oExcel.Visible = False

        'データベースファイルオープン
        Dim adoCn As System.Data.OleDb.OleDbConnection
        ' The Jet 4.0 OLE DB provider opens the .mdb file, and this provider loads only in a
        ' 32-bit process.
        adoCn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        adoCn.Open()
        ' The inner Try closes the connection in its Finally. It is nested inside the Excel Try,
        ' so the connection closes before Excel is quit.
        Try

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        'データ取得
        Dim adoAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM " & _
                                                     "様式第四 " & _
                                                     "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), adoCn)
        ' The year-month is passed as the positional ? parameter, while 整理番号 goes through Val and
        ' is inlined as a number. Val stops at the first non-numeric character, so text such as
        ' 12a becomes 12 and wholly non-numeric text becomes 0.
        adoAdapter.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim adoDt As New DataTable
        ' One Shape variable is reused for every oval; each AddShape call replaces the reference
        ' with the newest shape.
        Dim oShapes As Microsoft.Office.Interop.Excel.Shapes
        Dim oxlCommentShape As Microsoft.Office.Interop.Excel.Shape

        'データセット
        adoAdapter.Fill(adoDt)
        With oSheet
            ' Each loop runs i from 1 to 3, once per copy, and the row 3 + 64*(i-1) gives rows 3,
            ' 67 and 131. The year-month text is split one character per cell, taking positions 2,
            ' 3 and 5 and the last character. For a text ABCDEF the cells get B, C, E and F.
            For i As Integer = 1 To 3
                '実施年月
                '１行目
                .Cells(3 + (64 * (i - 1)), 113) = IIf(IsDBNull(adoDt(0).Item("実施年月").ToString), "", Mid(adoDt(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + (64 * (i - 1)), 117) = IIf(IsDBNull(adoDt(0).Item("実施年月").ToString), "", Mid(adoDt(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + (64 * (i - 1)), 129) = IIf(IsDBNull(adoDt(0).Item("実施年月").ToString), "", Mid(adoDt(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + (64 * (i - 1)), 133) = IIf(IsDBNull(adoDt(0).Item("実施年月").ToString), "", Right(adoDt(0).Item("実施年月").ToString, 1))

            Next i

            ' Unlike the loops around it, this loop gives each copy a different source column.
            ' Copy 1 gets 公費1負担者番号, copy 2 gets 公費2 and copy 3 gets 公費3, each written into row 3
            ' of its copy.
            For i As Integer = 1 To 3
                If i = 1 Then
                    '公費1負担者番号
                    '１行目
                    .Cells(3 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Left(adoDt(0).Item("公費1負担者番号").ToString, 1))
                    .Cells(3 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Mid(adoDt(0).Item("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + (64 * (i - 1)), 59) = IIf(IsDBNull(adoDt(0).Item("公費1負担者番号").ToString), "", Right(adoDt(0).Item("公費1負担者番号").ToString, 1))
                End If

                If i = 2 Then
                    '公費2負担者番号
                    '１行目
                    .Cells(3 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Left(adoDt(0).Item("公費2負担者番号").ToString, 1))
                    .Cells(3 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Mid(adoDt(0).Item("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + (64 * (i - 1)), 59) = IIf(IsDBNull(adoDt(0).Item("公費2負担者番号").ToString), "", Right(adoDt(0).Item("公費2負担者番号").ToString, 1))
                End If

                If i = 3 Then
                    '公費3負担者番号
                    '１行目
                    .Cells(3 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Left(adoDt(0).Item("公費3負担者番号").ToString, 1))
                    .Cells(3 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 2, 1))
                    .Cells(3 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 3, 1))
                    .Cells(3 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 4, 1))
                    .Cells(3 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 5, 1))
                    .Cells(3 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 6, 1))
                    .Cells(3 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Mid(adoDt(0).Item("公費3負担者番号").ToString, 7, 1))
                    .Cells(3 + (64 * (i - 1)), 59) = IIf(IsDBNull(adoDt(0).Item("公費3負担者番号").ToString), "", Right(adoDt(0).Item("公費3負担者番号").ToString, 1))
                End If

            Next i

            '公費1受給者番号
            '１行目
            For i As Integer = 1 To 3
                ' The recipient numbers use seven cells, columns 24 to 54, in row 4 of each copy
                ' (rows 4, 68 and 132). As in the loop above, i chooses which 公費 column is read.
                If i = 1 Then
                    .Cells(4 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Left(adoDt(0).Item("公費1受給者番号").ToString, 1))
                    .Cells(4 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Mid(adoDt(0).Item("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Mid(adoDt(0).Item("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Mid(adoDt(0).Item("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Mid(adoDt(0).Item("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Mid(adoDt(0).Item("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費1受給者番号").ToString), "", Right(adoDt(0).Item("公費1受給者番号").ToString, 1))
                End If

                '公費2受給者番号

                If i = 2 Then
                    .Cells(4 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Left(adoDt(0).Item("公費2受給者番号").ToString, 1))
                    .Cells(4 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Mid(adoDt(0).Item("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Mid(adoDt(0).Item("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Mid(adoDt(0).Item("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Mid(adoDt(0).Item("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Mid(adoDt(0).Item("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費2受給者番号").ToString), "", Right(adoDt(0).Item("公費2受給者番号").ToString, 1))
                End If

                '公費3受給者番号

                If i = 3 Then
                    .Cells(4 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Left(adoDt(0).Item("公費3受給者番号").ToString, 1))
                    .Cells(4 + (64 * (i - 1)), 29) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Mid(adoDt(0).Item("公費3受給者番号").ToString, 2, 1))
                    .Cells(4 + (64 * (i - 1)), 34) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Mid(adoDt(0).Item("公費3受給者番号").ToString, 3, 1))
                    .Cells(4 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Mid(adoDt(0).Item("公費3受給者番号").ToString, 4, 1))
                    .Cells(4 + (64 * (i - 1)), 44) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Mid(adoDt(0).Item("公費3受給者番号").ToString, 5, 1))
                    .Cells(4 + (64 * (i - 1)), 49) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Mid(adoDt(0).Item("公費3受給者番号").ToString, 6, 1))
                    .Cells(4 + (64 * (i - 1)), 54) = IIf(IsDBNull(adoDt(0).Item("公費3受給者番号").ToString), "", Right(adoDt(0).Item("公費3受給者番号").ToString, 1))
                End If

            Next i

            '負担者保険者番号
            For i As Integer = 1 To 3
                ' 保険者番号 is spread over six cells four columns apart, columns 121 to 141, in row 5.
                ' The values are the same in all three copies, and the last cell always takes the
                ' value's final character.
                .Cells(5 + (64 * (i - 1)), 121) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Left(adoDt(0).Item("保険者番号").ToString, 1))
                .Cells(5 + (64 * (i - 1)), 125) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Mid(adoDt(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + (64 * (i - 1)), 129) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Mid(adoDt(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + (64 * (i - 1)), 133) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Mid(adoDt(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + (64 * (i - 1)), 137) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Mid(adoDt(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + (64 * (i - 1)), 141) = IIf(IsDBNull(adoDt(0).Item("保険者番号").ToString), "", Right(adoDt(0).Item("保険者番号").ToString, 1))

            Next i


            For i As Integer = 1 To 3
                '被保険者番号
                .Cells(7 + (64 * (i - 1)), 21) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Left(adoDt(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + (64 * (i - 1)), 26) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + (64 * (i - 1)), 31) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + (64 * (i - 1)), 36) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + (64 * (i - 1)), 41) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + (64 * (i - 1)), 46) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + (64 * (i - 1)), 51) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + (64 * (i - 1)), 56) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + (64 * (i - 1)), 61) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Mid(adoDt(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + (64 * (i - 1)), 66) = IIf(IsDBNull(adoDt(0).Item("被保険者番号").ToString), "", Right(adoDt(0).Item("被保険者番号").ToString, 1))

            Next i

            'フリガナ

            For i As Integer = 1 To 3
                ' The furigana goes whole into one cell in row 9, and the name goes into row 10
                ' below it.
                .Cells(9 + (64 * (i - 1)), 21) = IIf(IsDBNull(adoDt(0).Item("フリガナ").ToString), "", adoDt(0).Item("フリガナ").ToString)

            Next i

            '氏名
            For i As Integer = 1 To 3
                .Cells(10 + (64 * (i - 1)), 21) = IIf(IsDBNull(adoDt(0).Item("氏名").ToString), "", adoDt(0).Item("氏名").ToString)

            Next i

            'Shapeオブジェクトのコレクション
            oShapes = oSheet.Shapes

            '生年月日
            '昭和･平成
            For i As Integer = 1 To 3
                ' The first character of 生年月日 selects which era to circle. M, T and S put the oval
                ' at x 75, 108 and 141.75 points, and any other first character draws no oval. The
                ' top position 126.75 + 801.75*(i-1) gives 126.75, 928.5 and 1730.25 for the three
                ' copies.
                If Left(adoDt(0).Item("生年月日").ToString, 1) = "M" Then

                    ' AddShape takes left, top, width and height in points, so each mark is a 12
                    ' by 12 circle.
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        ' Hiding the fill keeps the printed text under the oval readable; only the
                        ' 0.75-point outline shows.
                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If Left(adoDt(0).Item("生年月日").ToString, 1) = "T" Then
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If Left(adoDt(0).Item("生年月日").ToString, 1) = "S" Then
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

            Next i

            For i As Integer = 1 To 3
                ' The date characters are taken from positions 2, 3, 5, 6 and 8 and the last
                ' position, skipping positions 1, 4 and 7. A value shaped like S45.03.12 writes 4,
                ' 5, 0, 3, 1 and 2 into row 13, and into rows 77 and 141 in the later copies.
                .Cells(13 + (64 * (i - 1)), 21) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Mid(adoDt(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + (64 * (i - 1)), 24) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Mid(adoDt(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + (64 * (i - 1)), 30) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Mid(adoDt(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + (64 * (i - 1)), 33) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Mid(adoDt(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + (64 * (i - 1)), 39) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Mid(adoDt(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + (64 * (i - 1)), 42) = IIf(IsDBNull(adoDt(0).Item("生年月日").ToString), "", Right(adoDt(0).Item("生年月日").ToString, 1))


            Next i

            '性別
            For i As Integer = 1 To 3
                ' Sex is matched against the exact text 男 or 女. The oval goes at x 198 or 228.75
                ' and y 132.75 plus 801.75 per copy, and any other value draws nothing.
                oShapes = oSheet.Shapes

                If adoDt(0).Item("性別").ToString() = "男" Then
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("性別").ToString() = "女" Then
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If
            Next i

            oShapes = oSheet.Shapes

            '要介護状態区分
            For i As Integer = 1 To 3
                ' The care level first sets row 14, column 21 to the 要支援 or the 要介護 scale text,
                ' then circles the level's digit on that scale. Both scales share the same x
                ' positions: 135.75 for 1, 156 for 2, and 177.75, 198.75 and 219.75 for 要介護 3 to
                ' 5. A value matching none of the seven texts keeps the template's own row-14 text
                ' and draws no oval.
                If adoDt(0).Item("要介護状態区分").ToString() = "要支援1" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                ' 要支援2 uses the same 要支援 scale text as 要支援1 and moves the oval to x 156.
                If adoDt(0).Item("要介護状態区分").ToString() = "要支援2" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (64 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("要介護状態区分").ToString() = "要介護1" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("要介護状態区分").ToString() = "要介護2" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"


                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("要介護状態区分").ToString() = "要介護3" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("要介護状態区分").ToString() = "要介護4" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

                If adoDt(0).Item("要介護状態区分").ToString() = "要介護5" Then
                    .Cells(14 + (64 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    oxlCommentShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 158.25 + (801.75 * (i - 1)), 12, 12)

                    With oxlCommentShape

                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0

                        .Line.Weight = 0.75

                    End With

                End If

            Next i

        End With

        '確認メッセージを表示しない
        oExcel.DisplayAlerts = False

        ' SaveAs runs only when Excel reports version 12 or later. On an older version nothing is
        ' saved, and the method ends through the Finally blocks.
        If oExcel.Version >= 12 Then
            ' The output name puts the person's name and the year-month in parentheses, so there
            ' is one file per person and month, and each run replaces it.
            SfilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                        "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is expected to be the template opened above, because it is the only
            ' workbook this code opens in the hidden instance.
            oExcel.ActiveWorkbook.SaveAs(SfilePath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves any remaining changes before closing, and because DisplayAlerts is
            ' still False, no prompt appears.
            oExcel.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on here, but the outer Finally turns them off again before Quit,
        ' so quitting shows no save prompt.
        oExcel.DisplayAlerts = True

        Finally
            ' The connection is closed even when the query or a cell write throws.
            adoCn.Close()
        End Try
        Finally
            ' Each COM handle is passed to MRComObject in order: the sheet, then the sheet
            ' collection, the workbook and the workbook collection. Inner objects come before the
            ' objects that hold them, and the Application comes last, after Quit.
            MRComObject(oSheet)
            MRComObject(oSheets_a)
            MRComObject(oBook)
            MRComObject(oBooks)
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            MRComObject(oExcel)
        End Try

    End Sub

End Module
