' Fills a three-copy Excel form from one database row and saves it as a workbook in the user's
' Documents folder. The routine deletes any earlier output of the same name, opens the template in
' a hidden Excel instance, and reads the row for the chosen month and reference number from an
' Access database. It then writes most values one character per cell into spaced cells and draws
' ovals over printed choices. The three copies sit 64 worksheet rows apart (801.75 points for
' shapes) and carry the same data, except that copies 1, 2 and 3 hold public fund 1, 2 and 3
' numbers and rates. The Finally block closes the connection and quits Excel whether or not the
' filling succeeds.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Partial Module 帳票サービス提供証明書6複数公費3作成

    ''' <summary>
    ''' Takes no arguments and reads its inputs from open forms. 提供サービス_実績フォロー supplies the member
    ''' name and month: the month selects the row and both name the output file. Its txt整理番号 narrows
    ''' the query. The recipient-number boxes on 利用者登録 decide which public-fund rate rows are
    ''' filled.
    ''' </summary>
    Public Sub 様式第四の二1()

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable

        Dim EXCELAPP As Excel.Application

        Dim SFILE As String
        Dim EXCELブック As Excel.Workbook
        Dim EXCELブック一覧 As Excel.Workbooks

        Dim EXCELシート As Excel.Worksheet
        Dim EXCELシート群 As Excel.Sheets
        ' MyShape holds only the oval just added, so its fill and line can be set right after
        ' AddShape. MyShapes is the first sheet's shape collection.
        Dim MyShape As Excel.Shape
        Dim MyShapes As Excel.Shapes
        ' Each field below has its own loop counter. Every loop runs 1 to 3, one pass per copy,
        ' and the counter is used only to work out the row or point offset of that copy.
        Dim ir As Integer
        Dim ir0 As Integer
        Dim 受給者番号2行目 As Integer
        Dim 被保険者番号2行目 As Integer
        Dim フリガナ As Integer
        Dim 氏名 As Integer
        Dim 生年月日3 As Integer
        Dim 性別3 As Integer
        Dim 認定区分3 As Integer
        Dim 認定有効期間開始3 As Integer
        Dim 認定有効期間終了3 As Integer
        Dim 事業者番号9 As Integer
        Dim 事業者名称9 As Integer
        Dim 事業者番号11 As Integer
        Dim 事業所所在地12 As Integer
        Dim 事業所連絡先12 As Integer
        Dim 作成区分5 As Integer
        Dim 事業者番号19 As Integer
        Dim 事業者名称20 As Integer
        Dim 入所年月日 As Integer
        Dim 退所年月日 As Integer
        Dim 短期入所実日数 As Integer
        Dim 計画単位数A46 As Integer
        Dim 計画単位数B47 As Integer
        Dim 計画単位数C48 As Integer
        Dim 計画単位数D49 As Integer
        Dim 単位数単価 As Integer
        Dim 保険給付率 As Integer
        Dim 給付管理票A As Integer
        Dim 公費給付率 As Integer
        Dim 保険請求額 As Integer
        Dim 生年月日2 As Integer
        Dim 保険者番号1 As Integer

        ' This path must stay identical to the one built for SaveAs further down. Deleting an
        ' earlier file first means each run writes a fresh file for the same member and month.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" &
            提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" &
                 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        ' Excel is started before the Try, so the Finally block can always reach it. Any failure
        ' after this point still ends with Quit on this instance.
        EXCELAPP = New Microsoft.Office.Interop.Excel.Application()
        Try
        EXCELブック一覧 = EXCELAPP.Workbooks
        ' The template file is opened directly as a workbook rather than used to create a new one.
        ' All changes stay in memory until SaveAs writes them under the member's file name.
        SFILE = "C:\介護給付費請求業務体験版\サービス提供証明書6複数公費1.xltx"

        ' The second argument (UpdateLinks) is left at its default, and the third (ReadOnly) is
        ' False.
        EXCELブック = EXCELブック一覧.Open(SFILE, , False)
        EXCELシート群 = EXCELブック.Worksheets
        ' Every cell and shape below goes onto this first worksheet, which holds all three copies
        ' of the form.
        EXCELシート = EXCELシート群.Item(1)

        ' Excel stays hidden for the whole run, so the only result the user gets is the saved
        ' file.
        EXCELAPP.Visible = False
        ' The connection uses the Jet 4.0 OLE DB provider over an .mdb file at a fixed path, in
        ' the same folder as the template.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                                "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' 実施年月 is bound as a positional parameter. 整理番号 passes through Val and is placed in the
        ' SQL as a number, so non-numeric text there becomes 0. Only the first returned row is
        ' read below, so the query must return at least one row or the first field access fails
        ' inside the Try.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=?" &
                            " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB binds parameters by position, so the name here is only a label. This value fills
        ' the single ? in the SQL.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' Fill is given a connection that is already open, so it leaves it open, and the Finally
        ' block closes it.
        dt = New System.Data.DataTable
        da.Fill(dt)

        ' Each copy spans 64 worksheet rows, so a field at row r of copy 1 also appears at r+64
        ' and r+128. Values split with Left, Mid and Right go into cells 3 to 5 columns apart, one
        ' per printed box. A null field becomes an empty string through ToString, so those
        ' functions return empty text and its boxes stay blank.
        With EXCELシート

            ' The month value has one separator: characters 2–3 and 5 to the end fill four boxes
            ' at row 3, 67 and 131, and characters 1 and 4 are skipped. A six-character value such
            ' as H27.04 gives the boxes 2, 7, 0, 4.
            For ir = 1 To 3 Step 1
                .Cells(3 + ((ir - 1) * 64), 113) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + ((ir - 1) * 64), 117) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + ((ir - 1) * 64), 129) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Mid(dt(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + ((ir - 1) * 64), 133) = IIf(IsDBNull(dt(0).Item("実施年月").ToString) = True, "", Right(dt(0).Item("実施年月").ToString, 1))
            Next

            ' Copy 1 gets public fund 1's payer number, copy 2 fund 2's and copy 3 fund 3's. The
            ' If on the counter chooses the field, and each payer number fills eight boxes at row
            ' 3 from column 24.
            For ir0 = 1 To 3

                If (ir0 = 1) Then

                    ' Boxes are filled by position from the left, with Right supplying the last
                    ' box, so this layout expects a full eight-character number.
                    .Cells(3 + ((ir0 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Left(dt(0).Item("公費1負担者番号").ToString, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Mid(dt(0).Item("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 59) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString) = True, "", Right(dt(0).Item("公費1負担者番号").ToString, 1))

                End If

                If (ir0 = 2) Then

                    .Cells(3 + ((ir0 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Left(dt(0).Item("公費2負担者番号").ToString, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Mid(dt(0).Item("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 59) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString) = True, "", Right(dt(0).Item("公費2負担者番号").ToString, 1))

                End If

                If (ir0 = 3) Then

                    .Cells(3 + ((ir0 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Left(dt(0).Item("公費3負担者番号").ToString, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 2, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 3, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 4, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 5, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 6, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Mid(dt(0).Item("公費3負担者番号").ToString, 7, 1))
                    .Cells(3 + ((ir0 - 1) * 64), 59) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString) = True, "", Right(dt(0).Item("公費3負担者番号").ToString, 1))

                End If

            Next

            ' This follows the same one-fund-per-copy choice for the recipient number: seven boxes
            ' at row 4, five columns apart from column 24.
            For 受給者番号2行目 = 1 To 3 Step 1

                If (受給者番号2行目 = 1) Then

                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Left(dt(0).Item("公費1受給者番号").ToString, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Mid(dt(0).Item("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString) = True, "", Right(dt(0).Item("公費1受給者番号").ToString, 1))

                End If

                If (受給者番号2行目 = 2) Then

                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Left(dt(0).Item("公費2受給者番号").ToString, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Mid(dt(0).Item("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString) = True, "", Right(dt(0).Item("公費2受給者番号").ToString, 1))

                End If

                If (受給者番号2行目 = 3) Then

                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Left(dt(0).Item("公費3受給者番号").ToString, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 2, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 34) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 3, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 4, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 5, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Mid(dt(0).Item("公費3受給者番号").ToString, 6, 1))
                    .Cells(4 + ((受給者番号2行目 - 1) * 64), 54) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString) = True, "", Right(dt(0).Item("公費3受給者番号").ToString, 1))

                End If

            Next

            ' The insurer number is the same on all three copies. It fills six boxes at row 5,
            ' four columns apart from column 121.
            For 保険者番号1 = 1 To 3 Step 1
                .Cells(5 + ((保険者番号1 - 1) * 64), 121) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Left(dt(0).Item("保険者番号").ToString, 1))
                .Cells(5 + ((保険者番号1 - 1) * 64), 125) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + ((保険者番号1 - 1) * 64), 129) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + ((保険者番号1 - 1) * 64), 133) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + ((保険者番号1 - 1) * 64), 137) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Mid(dt(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + ((保険者番号1 - 1) * 64), 141) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString) = True, "", Right(dt(0).Item("保険者番号").ToString, 1))
            Next

            ' Ten boxes at row 7, five columns apart from 21 to 66; the layout expects a
            ' ten-character insured number.
            For 被保険者番号2行目 = 1 To 3 Step 1

                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Left(dt(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 26) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 31) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 36) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 41) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 46) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 51) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 56) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 61) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Mid(dt(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + ((被保険者番号2行目 - 1) * 64), 66) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString) = True, "", Right(dt(0).Item("被保険者番号").ToString, 1))

            Next

            ' The kana name here and the name in the next loop are written whole into one cell
            ' each, at rows 9 and 10, not split into boxes.
            For フリガナ = 1 To 3 Step 1
                .Cells(9 + ((フリガナ - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("フリガナ").ToString) = True, "", dt(0).Item("フリガナ").ToString)
            Next

            For 氏名 = 1 To 3 Step 1
                .Cells(10 + ((氏名 - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("氏名").ToString) = True, "", dt(0).Item("氏名").ToString)
            Next

            ' Ovals are floating shapes placed in points rather than by cell, so each copy's oval
            ' is moved down 801.75 points per copy. The birth-date ovals land at y 126.75, 928.5
            ' and 1730.25.
            MyShapes = EXCELシート.Shapes
            ' This loop runs once for each of the three copies.
            For 生年月日2 = 1 To 3 Step 1

                ' Only the first character of the birth date chooses the oval: M marks x 75, T x
                ' 108 and S x 141. Any other first character, or an empty value, draws no oval,
                ' but the date digits below are still written.
                If Left(dt(0).Item("生年月日").ToString, 1) = "M" Then
                    ' The 12 by 12 point oval is a circle drawn around the printed choice. The
                    ' fill and line settings that follow leave the text under it readable.
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 75, 126.75 + (801.75 * (生年月日2 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                If Left(dt(0).Item("生年月日").ToString, 1) = "T" Then
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 108, 126.75 + (801.75 * (生年月日2 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                If Left(dt(0).Item("生年月日").ToString, 1) = "S" Then
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 141, 126.75 + (801.75 * (生年月日2 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

            Next

            ' The birth date is read as a letter, two digits, a separator, two digits, a separator
            ' and two digits, taking characters 2, 3, 5, 6, 8 and the last. A value such as
            ' S10.05.12 puts 1, 0, 0, 5, 1, 2 into the six boxes; the leading letter only drives
            ' the oval above.
            For 生年月日3 = 1 To 3 Step 1
                .Cells(13 + ((生年月日3 - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + ((生年月日3 - 1) * 64), 24) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + ((生年月日3 - 1) * 64), 30) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + ((生年月日3 - 1) * 64), 33) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + ((生年月日3 - 1) * 64), 39) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Mid(dt(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + ((生年月日3 - 1) * 64), 42) = IIf(IsDBNull(dt(0).Item("生年月日").ToString) = True, "", Right(dt(0).Item("生年月日").ToString, 1))
            Next

            ' Sex is matched on the exact text 男 or 女, and anything else draws no oval. These
            ' ovals sit 6 points lower than the birth-date ovals (132.75 against 126.75) and move
            ' by the same 801.75 points per copy.
            For 性別3 = 1 To 3 Step 1

                ' Fetching Shapes again on each pass returns the same sheet's collection, so it
                ' does not change where the ovals go.
                MyShapes = EXCELシート.Shapes
                If dt(0).Item("性別").ToString = "男" Then
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198, 132.75 + (801.75 * (性別3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                If dt(0).Item("性別").ToString = "女" Then
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + (801.75 * (性別3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

            Next

            MyShapes = EXCELシート.Shapes
            ' This loop runs once for each of the three copies.
            For 認定区分3 = 1 To 3 Step 1

                ' 要介護状態区分 must equal one of seven exact strings. Any other value, including null
                ' or empty, leaves the template's label cell unchanged and draws no oval for that
                ' copy.
                If dt(0).Item("要介護状態区分").ToString = "要支援1" Then
                    ' The label in this cell switches between 要支援 and 要介護, so both groups share
                    ' the same oval positions: level 1 at x 135.75, level 2 at x 156. Each
                    ' copy's own label cell is written here.
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                If dt(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                ' For the care levels the oval x steps about 21 points per level: 135.75, 156,
                ' 177.75, 198.75 and 219.75 for levels 1 to 5. All sit at y 158.25 in copy 1, then
                ' 960 and 1761.75.
                If dt(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If
                ' Levels 3 to 5 appear only under the 要介護 label, so only the 要介護 branches use
                ' these three x positions.
                If dt(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If
                If dt(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If
                If dt(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + ((認定区分3 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 219.75, 158.25 + (801.75 * (認定区分3 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If

            Next

            ' The certification start and end dates use the birth-date character positions (2, 3,
            ' 5, 6, 8 and last). They go into rows 15 and 16 at columns 28, 32, 40, 44, 52 and 56.
            For 認定有効期間開始3 = 1 To 3 Step 1
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 28) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 32) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 40) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 52) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + ((認定有効期間開始3 - 1) * 64), 56) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Right(dt(0).Item("認定有効期間開始").ToString, 1))
            Next

            For 認定有効期間終了3 = 1 To 3 Step 1
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 28) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 32) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 40) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 44) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 52) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + ((認定有効期間終了3 - 1) * 64), 56) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Right(dt(0).Item("認定有効期間終了").ToString, 1))
            Next

            ' The billing office number fills ten boxes at row 7, five columns apart from column
            ' 95. That places it on the same row as the insured number, on the right-hand side of
            ' each copy.
            For 事業者番号9 = 1 To 3 Step 1
                .Cells(7 + ((事業者番号9 - 1) * 64), 95) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 100) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 105) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 110) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 115) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 120) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 125) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 130) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 135) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + ((事業者番号9 - 1) * 64), 140) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            ' The office name is written whole into one cell at row 9, column 95.
            For 事業者名称9 = 1 To 3 Step 1
                .Cells(9 + ((事業者名称9 - 1) * 64), 95) = IIf(IsDBNull(dt(0).Item("請求事業者事業所名称").ToString) = True, "", dt(0).Item("請求事業者事業所名称").ToString)
            Next

            For 事業者番号11 = 1 To 3 Step 1
                ' Seven boxes with a wider gap after the third (107 to 115) for the printed
                ' hyphen. The stored "123-4567" gives characters 1–3 and 5–8; the hyphen takes no box.
                .Cells(11 + ((事業者番号11 - 1) * 64), 99) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Left(dt(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 103) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 107) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 115) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 119) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 123) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + ((事業者番号11 - 1) * 64), 127) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Right(dt(0).Item("請求事業者郵便番号").ToString, 1))
            Next

            ' The address (row 12, column 95) and the contact (row 15, column 108) are written
            ' whole, each into one cell.
            For 事業所所在地12 = 1 To 3 Step 1
                .Cells(12 + ((事業所所在地12 - 1) * 64), 95) = IIf(IsDBNull(dt(0).Item("請求事業者所在地").ToString) = True, "", dt(0).Item("請求事業者所在地").ToString)
            Next

            For 事業所連絡先12 = 1 To 3 Step 1
                .Cells(15 + ((事業所連絡先12 - 1) * 64), 108) = IIf(IsDBNull(dt(0).Item("請求事業者連絡先").ToString) = True, "", dt(0).Item("請求事業者連絡先").ToString)
            Next

            ' This loop uses the MyShapes collection fetched before the care-level loop. Only the
            ' two exact strings listed mark x 58.5. Every other value, null and empty included,
            ' falls to the Else branch and marks x 15.75, so each copy always gets exactly one
            ' oval here, at y 211.5 plus 801.75 per copy.
            For 作成区分5 = 1 To 3 Step 1
                If dt(0).Item("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0).Item("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 58.5, 211.5 + (801.75 * (作成区分5 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                Else
                    MyShape = MyShapes.AddShape(MsoAutoShapeType.msoShapeOval, 15.75, 211.5 + (801.75 * (作成区分5 - 1)), 12, 12)
                    ' *** 四角内の色を消す
                    MyShape.Fill.Visible = False
                    ' *** 線の色を黒色にする
                    MyShape.Line.ForeColor.SchemeColor = 0
                    ' *** 線の太さをかえる
                    MyShape.Line.Weight = 0.75
                End If
            Next

            ' A second block repeats the same billing office number at row 19, this time with
            ' boxes four columns apart from 21 to 57.
            For 事業者番号19 = 1 To 3 Step 1
                .Cells(19 + ((事業者番号19 - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 25) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 29) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 33) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 37) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 41) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 45) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 49) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 53) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + ((事業者番号19 - 1) * 64), 57) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            ' Row 20 takes the plan office name whole, under the office number at row 19.
            For 事業者名称20 = 1 To 3 Step 1
                .Cells(20 + ((事業者名称20 - 1) * 64), 21) = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString) = True, "", dt(0).Item("居宅サービス計画事業所名称").ToString)
            Next

            ' Admission and discharge dates (rows 18 and 19, columns 109 to 137) use the same
            ' character positions as the birth date. A null date reaches Mid as an empty string,
            ' so its six boxes are written blank.
            For 入所年月日 = 1 To 3 Step 1
                If (IsDBNull(dt(0).Item("入所年月日").ToString) = False) Then

                    .Cells(18 + ((入所年月日 - 1) * 64), 109) = Mid(dt(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + ((入所年月日 - 1) * 64), 113) = Mid(dt(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + ((入所年月日 - 1) * 64), 121) = Mid(dt(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + ((入所年月日 - 1) * 64), 125) = Mid(dt(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + ((入所年月日 - 1) * 64), 133) = Mid(dt(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + ((入所年月日 - 1) * 64), 137) = Right(dt(0).Item("入所年月日").ToString, 1)

                End If

            Next

            For 退所年月日 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("退所年月日").ToString) = False) Then

                    .Cells(19 + ((退所年月日 - 1) * 64), 109) = Mid(dt(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + ((退所年月日 - 1) * 64), 113) = Mid(dt(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + ((退所年月日 - 1) * 64), 121) = Mid(dt(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + ((退所年月日 - 1) * 64), 125) = Mid(dt(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + ((退所年月日 - 1) * 64), 133) = Mid(dt(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + ((退所年月日 - 1) * 64), 137) = Right(dt(0).Item("退所年月日").ToString, 1)

                End If

            Next

            ' The short-stay day count has two boxes at row 20. A two-character value fills both;
            ' any other length leaves the tens box blank and puts the last character in the units
            ' box. So 7 gives blank, 7 and 15 gives 1, 5.
            For 短期入所実日数 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("短期入所実日数").ToString) = False) Then

                    .Cells(20 + ((短期入所実日数 - 1) * 64), 137) = IIf(Len(dt(0).Item("短期入所実日数").ToString) = 2, Left(dt(0).Item("短期入所実日数").ToString, 1), "")
                    .Cells(20 + ((短期入所実日数 - 1) * 64), 141) = Right(dt(0).Item("短期入所実日数").ToString, 1)

                End If

            Next

            ' Six boxes, right-aligned. The last box always takes the final character, and box k
            ' from the left is filled only when the length is between 7−k and 6. For 12345 the
            ' boxes read blank, 1, 2, 3, 4, 5; for 800 they read blank, blank, blank, 8, 0, 0. A
            ' value longer than six characters fills only the last box.
            For 計画単位数A46 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("計画単位数").ToString) = False) Then

                    ' Each nested IIf tests the length from longest to shortest. Box 1 accepts
                    ' only six-digit values, and each box further right accepts one more length.
                    ' Each box takes the character whose distance from the end of the value equals
                    ' its own distance from the last box.
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 25) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Left(dt(0).Item("計画単位数").ToString, 1), "")
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 30) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Left(dt(0).Item("計画単位数").ToString, 1), ""))
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 35) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Left(dt(0).Item("計画単位数").ToString, 1), "")))
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 40) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Left(dt(0).Item("計画単位数").ToString, 1), ""))))
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 45) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 2, Left(dt(0).Item("計画単位数").ToString, 1), "")))))
                    .Cells(46 + ((計画単位数A46 - 1) * 64), 50) = Right(dt(0).Item("計画単位数").ToString, 1)

                End If

            Next

            ' Rows 47, 48 and 49 repeat the same right-aligned six-box pattern in columns 25 to
            ' 50. They hold the limit-managed units, the units outside the limit and the insured
            ' benefit units.
            For 計画単位数B47 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("限度額管理対象単位数").ToString) = False) Then

                    .Cells(47 + ((計画単位数B47 - 1) * 64), 25) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                    .Cells(47 + ((計画単位数B47 - 1) * 64), 30) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(47 + ((計画単位数B47 - 1) * 64), 35) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(47 + ((計画単位数B47 - 1) * 64), 40) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(47 + ((計画単位数B47 - 1) * 64), 45) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(47 + ((計画単位数B47 - 1) * 64), 50) = Right(dt(0).Item("限度額管理対象単位数").ToString, 1)

                End If

            Next

            For 計画単位数C48 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("限度額管理対象外単位数").ToString) = False) Then

                    .Cells(48 + ((計画単位数C48 - 1) * 64), 25) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(48 + ((計画単位数C48 - 1) * 64), 30) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(48 + ((計画単位数C48 - 1) * 64), 35) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(48 + ((計画単位数C48 - 1) * 64), 40) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(48 + ((計画単位数C48 - 1) * 64), 45) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(48 + ((計画単位数C48 - 1) * 64), 50) = Right(dt(0).Item("限度額管理対象外単位数").ToString, 1)

                End If

            Next

            For 計画単位数D49 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("給付単位数保険分").ToString) = False) Then

                    .Cells(49 + ((計画単位数D49 - 1) * 64), 25) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                    .Cells(49 + ((計画単位数D49 - 1) * 64), 30) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))
                    .Cells(49 + ((計画単位数D49 - 1) * 64), 35) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))
                    .Cells(49 + ((計画単位数D49 - 1) * 64), 40) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))))
                    .Cells(49 + ((計画単位数D49 - 1) * 64), 45) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 2, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))))
                    .Cells(49 + ((計画単位数D49 - 1) * 64), 50) = Right(dt(0).Item("給付単位数保険分").ToString, 1)

                End If

            Next

            ' The public-fund benefit units share row 49 with the insured units. They fill six
            ' boxes from column 55 to 80, right-aligned in the same way.
            For 給付管理票A = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("給付単位数公費分").ToString) = False) Then

                    .Cells(49 + ((給付管理票A - 1) * 64), 55) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                    .Cells(49 + ((給付管理票A - 1) * 64), 60) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))
                    .Cells(49 + ((給付管理票A - 1) * 64), 65) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))
                    .Cells(49 + ((給付管理票A - 1) * 64), 70) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))))
                    .Cells(49 + ((給付管理票A - 1) * 64), 75) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 2, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))))
                    .Cells(49 + ((給付管理票A - 1) * 64), 80) = Right(dt(0).Item("給付単位数公費分").ToString, 1)

                End If

            Next

            ' The unit price is read as two digits, a separator, then up to two decimals. Left and
            ' Mid(2) fill the first two boxes, Mid(4) the third and Right the fourth, and the
            ' zeros pad missing decimals. So 10 gives 1, 0, 0, 0; 10.9 gives 1, 0, 9, 0; 11.05
            ' gives 1, 1, 0, 5.
            For 単位数単価 = 1 To 3 Step 1

                .Cells(50 + ((単位数単価 - 1) * 64), 25) = Left(dt(0).Item("単位数単価").ToString, 1)
                .Cells(50 + ((単位数単価 - 1) * 64), 30) = Mid(dt(0).Item("単位数単価").ToString, 2, 1)
                .Cells(50 + ((単位数単価 - 1) * 64), 35) = IIf(Len(dt(0).Item("単位数単価").ToString) = 2, 0, Mid(dt(0).Item("単位数単価").ToString, 4, 1))
                .Cells(50 + ((単位数単価 - 1) * 64), 40) = IIf(Len(dt(0).Item("単位数単価").ToString) = 4, 0, Right(dt(0).Item("単位数単価").ToString, 1))

            Next

            For 保険給付率 = 1 To 3 Step 1

                ' The insurance rate is stored as a percentage and the text is compared
                ' through implicit conversion. "90" gives boxes blank,9,0; "100" gives
                ' boxes 1,0,0.
                .Cells(51 + ((保険給付率 - 1) * 64), 25) = IIf(((dt(0).Item("保険給付率").ToString)) = 100, 1, "")
                .Cells(51 + ((保険給付率 - 1) * 64), 30) = IIf(((dt(0).Item("保険給付率").ToString)) < 100, Left((dt(0).Item("保険給付率").ToString), 1), 0)
                .Cells(51 + ((保険給付率 - 1) * 64), 35) = Right((dt(0).Item("保険給付率").ToString), 1)

            Next

            ' Copy n gets public fund n's rate only when the matching recipient-number box on the
            ' 利用者登録 form is not empty. That check reads the form's text, not the database row, so
            ' the form must already show the same member.
            For 公費給付率 = 1 To 3 Step 1

                If 公費給付率 = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then

                    ' The null test here is on the field itself, so a null rate skips all three
                    ' boxes before the comparison with 100 is reached.
                    If (IsDBNull(dt(0).Item("公費1給付率")) = False) Then

                        ' Public rates are compared with 100 directly, so they are stored as whole
                        ' percentages, like the insurance rate. "100" gives 1,0,0 and "90" gives
                        ' blank,9,0.
                        .Cells(51 + ((公費給付率 - 1) * 64), 55) = IIf(((dt(0).Item("公費1給付率").ToString) = 100), 1, "")
                        .Cells(51 + ((公費給付率 - 1) * 64), 60) = IIf(((dt(0).Item("公費1給付率").ToString) < 100), Left(dt(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(51 + ((公費給付率 - 1) * 64), 65) = Right(dt(0).Item("公費1給付率").ToString, 1)

                    End If

                End If

                If 公費給付率 = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then

                    If (IsDBNull(dt(0).Item("公費2給付率")) = False) Then

                        .Cells(51 + ((公費給付率 - 1) * 64), 55) = IIf(((dt(0).Item("公費2給付率").ToString) = 100), 1, "")
                        .Cells(51 + ((公費給付率 - 1) * 64), 60) = IIf(((dt(0).Item("公費2給付率").ToString) < 100), Left(dt(0).Item("公費2給付率").ToString, 1), 0)
                        .Cells(51 + ((公費給付率 - 1) * 64), 65) = Right(dt(0).Item("公費2給付率").ToString, 1)

                    End If

                End If

                If 公費給付率 = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then

                    If (IsDBNull(dt(0).Item("公費3給付率")) = False) Then

                        .Cells(51 + ((公費給付率 - 1) * 64), 55) = IIf(((dt(0).Item("公費3給付率").ToString) = 100), 1, "")
                        .Cells(51 + ((公費給付率 - 1) * 64), 60) = IIf(((dt(0).Item("公費3給付率").ToString) < 100), Left(dt(0).Item("公費3給付率").ToString, 1), 0)
                        .Cells(51 + ((公費給付率 - 1) * 64), 65) = Right(dt(0).Item("公費3給付率").ToString, 1)

                    End If

                End If

            Next

            ' The insured claim amount uses the same right-aligned six-box layout at row 52,
            ' columns 25 to 50. For 98765 the boxes read blank, 9, 8, 7, 6, 5.
            For 保険請求額 = 1 To 3 Step 1

                If (IsDBNull(dt(0).Item("保険請求額保険分").ToString) = False) Then

                    .Cells(52 + ((保険請求額 - 1) * 64), 25) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                    .Cells(52 + ((保険請求額 - 1) * 64), 30) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))
                    .Cells(52 + ((保険請求額 - 1) * 64), 35) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))
                    .Cells(52 + ((保険請求額 - 1) * 64), 40) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))))
                    .Cells(52 + ((保険請求額 - 1) * 64), 45) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 2, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))))
                    .Cells(52 + ((保険請求額 - 1) * 64), 50) = Right(dt(0).Item("保険請求額保険分").ToString, 1)

                End If

            Next

        End With

        ' Alerts are switched off so that SaveAs and Close cannot stop the hidden Excel with a
        ' prompt the user never sees.
        EXCELAPP.DisplayAlerts = False

        ' Version is text that is converted for this comparison with 12. When the test fails,
        ' nothing is saved, and the filled workbook is dropped when Excel quits in the Finally
        ' block.
        If EXCELAPP.Version >= 12 Then
            ' Excel 2007?
            Dim strFName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" &
                提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template workbook opened above in this routine's own Excel
            ' instance. The file name is rebuilt from the same two controls used for the delete at
            ' the start.
            EXCELAPP.ActiveWorkbook.SaveAs(strFName)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any changes to the file SaveAs has just written, so the filled
            ' workbook is already closed when Quit runs.
            EXCELAPP.ActiveWorkbook.Close(True)
        End If

        ' Alerts are restored only on the success path. The Finally block turns them off again
        ' before Quit, so quitting does not wait on a save prompt.
        EXCELAPP.DisplayAlerts = True

        Finally
            ' cn is checked because an exception before the connection is created leaves it
            ' Nothing. EXCELAPP needs no check, since it was assigned before the Try.
            If cn IsNot Nothing Then cn.Close()
            EXCELAPP.DisplayAlerts = False
            ' Quit is called before the application object is handed to MRComObject, while the
            ' reference can still be used to close Excel.
            EXCELAPP.Quit()
            MRComObject(EXCELAPP)
        End Try

    End Sub

End Module
