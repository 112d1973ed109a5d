' Builds a three-copy Excel claim detail sheet for one recipient and month, and saves it as an
' .xlsx in the user's Documents folder. It first deletes any earlier output, then opens a fixed
' template in a hidden Excel instance. It reads one record from the 様式第三 table of a Jet database,
' using the month and number shown on the 提供サービス_実績フォロー form, and writes that record into three
' copies stacked on the first worksheet. Copy N sits 56 rows below copy N-1 and its ovals sit
' 792.75 points lower, so every fill step adds those offsets times (icount3 - 1). Excel is quit in
' the Finally block whether or not the fill succeeds.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Partial Module 帳票様式第三複数公費3作成

    ''' <summary>
    ''' Reads 氏名, cbo実施年月, txt整理番号 and ToolStripProgressBar1 from 提供サービス_実績フォロー and the 公費 text
    ''' boxes from 利用者登録, so both forms must hold the current recipient's values when this runs; the
    ''' template and database paths are fixed.
    ''' </summary>
    Public Sub 様式第三1()

        ' The output name joins the Documents folder path, the recipient name and the month text;
        ' the same expression is rebuilt before SaveAs, so both must change together or the file
        ' deleted here will not be the one written later.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            ' Removing the previous file first means SaveAs never meets an existing file of that
            ' name.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If


        Dim objExcel As Excel.Application
        Dim objBooks As Excel.Workbooks
        Dim objBook As Excel.Workbook
        Dim objSheets As Excel.Sheets
        Dim objSheet1 As Excel.Worksheet
        Dim objShapes As Excel.Shapes
        Dim objShape As Excel.Shape

        Dim strTmp As String

        ' The application is created before Try so that the Finally block always has an instance
        ' to quit.
        objExcel = New Excel.Application
        Try
        objBooks = objExcel.Workbooks

        strTmp = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第三複数公費1）.xltx"

        ' The third argument is ReadOnly = False, so the template opens for editing; the filled
        ' result is written out only through SaveAs under another name.
        objBook = objBooks.Open(strTmp, , False)

        objSheets = objBook.Worksheets
        ' All three copies live on this one worksheet.
        objSheet1 = objSheets.Item(1)
        ' The instance stays hidden for the whole run, so nothing is shown to the user while cells
        ' and shapes are written.
        objExcel.Visible = False

        Dim MyConnection As System.Data.OleDb.OleDbConnection
        Dim MyCommand3 As System.Data.OleDb.OleDbDataAdapter
        Dim MyDataTable3 As DataTable
        Dim cn3 As String
        Dim icount3 As Integer
        Dim strID As String = ""

        cn3 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        MyConnection = New System.Data.OleDb.OleDbConnection(cn3)
        MyConnection.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' The month is bound through the ? placeholder, while the number is inlined after Val,
        ' which reads only the leading numeric part of the text, so "12a" becomes 12 and empty
        ' text becomes 0.
        strID = "SELECT * FROM 様式第三 " & "WHERE 実施年月=? AND " & "整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        MyCommand3 = New System.Data.OleDb.OleDbDataAdapter(strID, MyConnection)
        ' Jet OLE DB matches parameters by position, not by name, so this single parameter fills
        ' the only ? whatever name is given.
        MyCommand3.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        MyDataTable3 = New DataTable
        MyCommand3.Fill(MyDataTable3)
        ' Fill has already copied the rows into MyDataTable3, so the connection can close before
        ' Excel is touched; every later read uses only the first row of that table.
        MyConnection.Close()


        With objSheet1
            ' Row 3 of each copy (rows 3, 59 and 115) gets four single characters of 実施年月 in
            ' columns 113, 117, 129 and 133.
            For icount3 = 1 To 3
                ' Characters 2, 3, 5 and the last are taken; for a six-character value "ABCDEF"
                ' the cells get B, C, E and F, skipping the first and fourth. Mid past the end of
                ' a shorter value gives an empty cell.
                .Cells(3 + 56 * (icount3 - 1), 113) = IIf(IsDBNull(MyDataTable3(0).Item("実施年月").ToString), "", Mid(MyDataTable3(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + 56 * (icount3 - 1), 117) = IIf(IsDBNull(MyDataTable3(0).Item("実施年月").ToString), "", Mid(MyDataTable3(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + 56 * (icount3 - 1), 129) = IIf(IsDBNull(MyDataTable3(0).Item("実施年月").ToString), "", Mid(MyDataTable3(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + 56 * (icount3 - 1), 133) = IIf(IsDBNull(MyDataTable3(0).Item("実施年月").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("実施年月").ToString, 1))
            Next

            ' Whether a 公費 block is filled depends on the 利用者登録 form's text box, while the digits
            ' written come from the database row; 公費1 goes only on the first copy (row 3), 公費2 on
            ' the second (row 59) and 公費3 on the third (row 115).
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Eight slots five columns apart, from 24 to 59, take characters 1 to 7 and then
                ' the last one; an eight-character number fills them in order, while a
                ' nine-character one loses its eighth character.
                .Cells(3, 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Left(MyDataTable3(0).Item("公費1負担者番号").ToString, 1))
                .Cells(3, 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 2, 1))
                .Cells(3, 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 3, 1))
                .Cells(3, 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 4, 1))
                .Cells(3, 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 5, 1))
                .Cells(3, 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 6, 1))
                .Cells(3, 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1負担者番号").ToString, 7, 1))
                .Cells(3, 59) = IIf(IsDBNull(MyDataTable3(0).Item("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費1負担者番号").ToString, 1))

            End If

            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                .Cells(59, 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Left(MyDataTable3(0).Item("公費2負担者番号").ToString, 1))
                .Cells(59, 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 2, 1))
                .Cells(59, 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 3, 1))
                .Cells(59, 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 4, 1))
                .Cells(59, 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 5, 1))
                .Cells(59, 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 6, 1))
                .Cells(59, 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2負担者番号").ToString, 7, 1))
                .Cells(59, 59) = IIf(IsDBNull(MyDataTable3(0).Item("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費2負担者番号").ToString, 1))

            End If

            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                .Cells(3 + 56 * 2, 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Left(MyDataTable3(0).Item("公費3負担者番号").ToString, 1))
                .Cells(3 + 56 * 2, 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 2, 1))
                .Cells(3 + 56 * 2, 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 3, 1))
                .Cells(3 + 56 * 2, 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 4, 1))
                .Cells(3 + 56 * 2, 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 5, 1))
                .Cells(3 + 56 * 2, 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 6, 1))
                .Cells(3 + 56 * 2, 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3負担者番号").ToString, 7, 1))
                .Cells(3 + 56 * 2, 59) = IIf(IsDBNull(MyDataTable3(0).Item("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費3負担者番号").ToString, 1))

            End If

            ' Each pass picks one 受給者番号: pass N writes 公費N's number into row 4 + 56*(N-1), that is
            ' rows 4, 60 and 116, and only when the matching 利用者登録 box is not empty.
            For icount3 = 1 To 3
                If icount3 = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Seven slots from column 24 to 54 take characters 1 to 6 and the last.
                        .Cells(4 + 56 * (icount3 - 1), 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Left(MyDataTable3(0).Item("公費1受給者番号").ToString, 1))
                        .Cells(4 + 56 * (icount3 - 1), 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + 56 * (icount3 - 1), 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + 56 * (icount3 - 1), 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + 56 * (icount3 - 1), 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + 56 * (icount3 - 1), 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + 56 * (icount3 - 1), 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費1受給者番号").ToString, 1))

                    End If
                End If


                If icount3 = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + 56 * (icount3 - 1), 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Left(MyDataTable3(0).Item("公費2受給者番号").ToString, 1))
                        .Cells(4 + 56 * (icount3 - 1), 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + 56 * (icount3 - 1), 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + 56 * (icount3 - 1), 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + 56 * (icount3 - 1), 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + 56 * (icount3 - 1), 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + 56 * (icount3 - 1), 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費2受給者番号").ToString, 1))

                    End If
                End If


                If icount3 = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + 56 * (icount3 - 1), 24) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Left(MyDataTable3(0).Item("公費3受給者番号").ToString, 1))
                        .Cells(4 + 56 * (icount3 - 1), 29) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3受給者番号").ToString, 2, 1))
                        .Cells(4 + 56 * (icount3 - 1), 34) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3受給者番号").ToString, 3, 1))
                        .Cells(4 + 56 * (icount3 - 1), 39) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3受給者番号").ToString, 4, 1))
                        .Cells(4 + 56 * (icount3 - 1), 44) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3受給者番号").ToString, 5, 1))
                        .Cells(4 + 56 * (icount3 - 1), 49) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Mid(MyDataTable3(0).Item("公費3受給者番号").ToString, 6, 1))
                        .Cells(4 + 56 * (icount3 - 1), 54) = IIf(IsDBNull(MyDataTable3(0).Item("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("公費3受給者番号").ToString, 1))

                    End If
                End If

            Next

            ' Every copy gets the same 保険者番号 in row 5, 61 or 117: six slots four columns apart,
            ' from 121 to 141, hold characters 1 to 5 and the last.
            For icount3 = 1 To 3
                .Cells(5 + 56 * (icount3 - 1), 121) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Microsoft.VisualBasic.Left(MyDataTable3(0).Item("保険者番号").ToString, 1))
                .Cells(5 + 56 * (icount3 - 1), 125) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Mid(MyDataTable3(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + 56 * (icount3 - 1), 129) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Mid(MyDataTable3(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + 56 * (icount3 - 1), 133) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Mid(MyDataTable3(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + 56 * (icount3 - 1), 137) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Mid(MyDataTable3(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + 56 * (icount3 - 1), 141) = IIf(IsDBNull(MyDataTable3(0).Item("保険者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("保険者番号").ToString, 1))

            Next

            For icount3 = 1 To 3
                ' Ten slots five columns apart, from 21 to 66, take characters 1 to 9 and the
                ' last, so a ten-character value is copied whole.
                .Cells(7 + 56 * (icount3 - 1), 21) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Microsoft.VisualBasic.Left(MyDataTable3(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + 56 * (icount3 - 1), 26) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + 56 * (icount3 - 1), 31) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + 56 * (icount3 - 1), 36) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + 56 * (icount3 - 1), 41) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + 56 * (icount3 - 1), 46) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + 56 * (icount3 - 1), 51) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + 56 * (icount3 - 1), 56) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + 56 * (icount3 - 1), 61) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Mid(MyDataTable3(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + 56 * (icount3 - 1), 66) = IIf(IsDBNull(MyDataTable3(0).Item("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("被保険者番号").ToString, 1))

            Next

            For icount3 = 1 To 3
                ' フリガナ and, in the next loop, 氏名 are written as whole strings into column 21 of
                ' rows 9 and 10 of each copy.
                .Cells(9 + 56 * (icount3 - 1), 21) = IIf(IsDBNull(MyDataTable3(0).Item("フリガナ").ToString), "", MyDataTable3(0).Item("フリガナ").ToString)
            Next

            For icount3 = 1 To 3
                .Cells(10 + 56 * (icount3 - 1), 21) = IIf(IsDBNull(MyDataTable3(0).Item("氏名").ToString), "", MyDataTable3(0).Item("氏名").ToString)
            Next

            ' objShapes is taken here and reused by the 性別 and 要介護状態区分 loops below; the 要介護状態区分
            ' loop never fetches it itself, so it depends on this earlier assignment.
            objShapes = objSheet1.Shapes
            For icount3 = 1 To 3

                ' The first character of 生年月日 decides where the oval goes: "M" at x 75.75, "T" at
                ' 108.75, "S" at 141, each at y 156.25 plus 792.75 per copy (156.25, 949,
                ' 1741.75); any other first character draws no oval.
                If Microsoft.VisualBasic.Left(MyDataTable3(0).Item("生年月日").ToString, 1) = "M" Then
                    ' Each mark is a 12 by 12 point circle with no fill and a 0.75 point black
                    ' outline, placed by absolute sheet coordinates rather than by cell, so it
                    ' shifts relative to the cells if the template's row heights change.
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 75.75, 156.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If
                If Microsoft.VisualBasic.Left(MyDataTable3(0).Item("生年月日").ToString, 1) = "T" Then
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 108.75, 156.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

                If Microsoft.VisualBasic.Left(MyDataTable3(0).Item("生年月日").ToString, 1) = "S" Then
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 141, 156.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

            Next


            For icount3 = 1 To 3
                ' Characters 2, 3, 5, 6, 8 and the last of 生年月日 fill columns 21, 24, 30, 33, 39
                ' and 42 of row 13, 69 or 125; the first character was used for the oval above,
                ' and characters 4 and 7 are skipped.
                .Cells(13 + 56 * (icount3 - 1), 21) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Mid(MyDataTable3(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + 56 * (icount3 - 1), 24) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Mid(MyDataTable3(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + 56 * (icount3 - 1), 30) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Mid(MyDataTable3(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + 56 * (icount3 - 1), 33) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Mid(MyDataTable3(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + 56 * (icount3 - 1), 39) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Mid(MyDataTable3(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + 56 * (icount3 - 1), 42) = IIf(IsDBNull(MyDataTable3(0).Item("生年月日").ToString), "", Microsoft.VisualBasic.Right(MyDataTable3(0).Item("生年月日").ToString, 1))

            Next

            For icount3 = 1 To 3

                objShapes = objSheet1.Shapes
                ' "男" puts the oval at x 198 and "女" at x 228.75, both at y 168 plus 792.75 per
                ' copy; any other value leaves the choice unmarked.
                If MyDataTable3(0).Item("性別").ToString = "男" Then
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198, 168 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If
                If MyDataTable3(0).Item("性別").ToString = "女" Then
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 168 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

            Next


            For icount3 = 1 To 3

                ' The text written into row 14 switches the printed label between 要支援 and 要介護, and
                ' the oval's x picks the level: 1 at 135.75, 2 at 156, 3 at 177.75, 4 at 198.75, 5
                ' at 219.75, all at y 202.25 plus 792.75 per copy. For "要介護3" on the second copy,
                ' the label goes to row 70 and the oval to (177.75, 995).
                If MyDataTable3(0).Item("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

                ' The two 要支援 levels reuse the first two x positions of the same scale.
                If MyDataTable3(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ

                End If

                If MyDataTable3(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If


                If MyDataTable3(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

                If MyDataTable3(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

                If MyDataTable3(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If

                If MyDataTable3(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 56 * (icount3 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 792.75 * (icount3 - 1), 12, 12)
                    objShape.Fill.Visible = MsoTriState.msoFalse '塗つぶし（白）
                    objShape.Line.ForeColor.SchemeColor = vbBlack
                    objShape.Line.Weight = 0.75 '太さ
                End If


            Next

        End With

        ' With alerts off, SaveAs writes without asking questions and Close does not prompt.
        objExcel.DisplayAlerts = False

        ' Version is a string such as "16.0"; under Option Strict Off it is converted to a number
        ' for this test. Below 12 nothing is saved.
        If objExcel.Version >= 12 Then

            Dim ファイル名m As String
            ファイル名m = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is the template opened above, the only workbook this hidden instance
            ' opened; saving under the new name leaves the template file itself unchanged.
            objExcel.ActiveWorkbook.SaveAs(ファイル名m)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default


            ' Closing with SaveChanges True writes to the name just given by SaveAs, not to the
            ' template.
            objExcel.ActiveWorkbook.Close(True)

        End If

        objExcel.DisplayAlerts = True
        Finally
            ' Alerts are switched off again because this block also runs after an exception or
            ' when the save branch was skipped, and Quit would otherwise ask about the unsaved
            ' workbook.
            objExcel.DisplayAlerts = False
            objExcel.Quit()
            MRComObject(objExcel)
        End Try

    End Sub


End Module
