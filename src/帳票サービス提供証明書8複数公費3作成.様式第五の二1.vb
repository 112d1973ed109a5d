' Fills a spreadsheet form with one client's 様式第五 record for the month and 整理番号 selected on
' 提供サービス_実績フォロー, then saves it as an .xlsx in the user's Documents folder. A hidden Excel instance
' opens the template, and the matching row is read from an Access database over OLE DB. Its values
' are written into three copies of the form stacked on the first worksheet. Digits go one per
' cell, and choices such as sex or care level are marked by drawing unfilled ovals. 公費 numbers and
' rates for scheme n go to copy n, gated by 利用者登録's text boxes.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core

Partial Module 帳票サービス提供証明書8複数公費3作成
    ''' <summary>
    ''' Takes no arguments. The month, 整理番号 and 氏名 come from controls on 提供サービス_実績フォロー, and the 公費
    ''' number boxes on 利用者登録 decide which scheme-specific values are written, so both forms must
    ''' hold current values before the call. The steps run in a fixed order: remove the old output
    ''' file, open the template, query, fill cells and shapes, save, and finally quit Excel.
    ''' </summary>
    Public Sub 様式第五の二1()

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable
        Dim xlApp As Excel.Application
        Dim xlWB As Excel.Workbook
        Dim xlWBs As Excel.Workbooks
        ' Full path of the .xltx template. It sits in the same fixed folder as the database opened
        ' below, so that folder must exist on the running machine.
        Dim テンプレートパーツ As String
        Dim xlWS1 As Excel.Worksheet
        Dim xlWSs As Excel.Sheets
        ' Reused for every oval drawn below. Each AddShape result replaces the previous reference,
        ' while the shape itself stays on the sheet as a member of xlWS_objs, the worksheet's
        ' Shapes collection.
        Dim xlWS_obj As Excel.Shape
        Dim xlWS_objs As Excel.Shapes

        ' Each of these counters is the copy index, 1 to 3, of one section's loop. wi, xi, yi2 and
        ' vi3 also choose which scheme's data or which amount a copy receives.
        Dim vi As Integer
        Dim wi As Integer
        Dim xi As Integer
        Dim yi As Integer
        Dim zi As Integer
        Dim ai As Integer
        Dim bi As Integer
        Dim ci As Integer
        Dim di As Integer
        Dim ei As Integer
        Dim fi As Integer
        Dim gi As Integer
        Dim hi As Integer
        Dim ii As Integer
        Dim ji As Integer
        Dim ki As Integer
        Dim li As Integer
        Dim mi As Integer
        Dim ni As Integer
        Dim oi As Integer
        Dim pi As Integer
        Dim qi As Integer
        Dim ri As Integer
        Dim si As Integer
        Dim ti As Integer
        Dim ui As Integer
        Dim vi2 As Integer
        Dim wi2 As Integer
        Dim xi2 As Integer
        Dim ui2 As Integer
        Dim yi2 As Integer
        Dim vi3 As Integer


        ' The output name combines 氏名 and the month text as shown on the form, so a second run for
        ' the same client and month deletes the earlier file before anything else happens. This
        ' step is outside the Try block: if the file is locked, for example because it is still
        ' open in Excel, Kill raises an error before any Excel instance is started.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' A fresh Excel process is started for each call rather than reusing a running one. The
        ' Finally block below quits this instance, so any code added between here and Try would
        ' leave the process running if it failed.
        xlApp = New Excel.Application
        Try

        xlWBs = xlApp.Workbooks

        テンプレートパーツ = "C:\介護給付費請求業務体験版\サービス提供証明書8複数公費1.xltx"

        ' The third argument is ReadOnly, passed as False. The workbook opened here becomes
        ' ActiveWorkbook, which the save step later relies on.
        xlWB = xlWBs.Open(テンプレートパーツ, , False)

        ' Worksheet index 1 is used for everything. All three copies of the form live on this one
        ' sheet, separated vertically, not on separate sheets.
        Const 頁数 As Integer = 1

        xlWSs = xlWB.Worksheets
        xlWS1 = xlWSs.Item(頁数)

        ' Keeps the Excel window hidden while cells and shapes are written. It is never made
        ' visible, so the only result the user sees is the saved file.
        xlApp.Visible = False

        ' Uses the Jet 4.0 OLE DB provider, which exists only as a 32-bit component, so the
        ' process has to run as 32-bit for Open to succeed.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OLE DB binds ? placeholders by position, not by name, so the two AddWithValue calls
        ' below must stay in the same order as the placeholders. The @ names are labels only.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=?" & " AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text box into a number by reading leading digits only. "0012" becomes 12,
        ' and text with no leading digits becomes 0, which then matches only a row whose 整理番号 is
        ' 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        dt = New System.Data.DataTable


        ' Every section below reads only the first returned row, dt(0). Any further rows with the
        ' same month and 整理番号 are ignored.
        da.Fill(dt)

        ' Every cell address in this block follows row = base row + 62 * (copy - 1). For example,
        ' the 被保険者番号 row 7 becomes row 69 in copy 2 and row 131 in copy 3. Shapes use a matching
        ' vertical step of 792 points per copy.
        With xlWS1
            '------------------------------------------------------------------------------
            '実施年月　当月　年月
            For vi = 1 To 3

                ' The four boxes take characters 2, 3, 5 and the last character of 実施年月, skipping
                ' the first and fourth. A six-character value whose characters 2, 3, 5 and 6 are
                ' 2, 7, 0 and 4 writes those digits into columns 113, 117, 129 and 133 of row 3 in
                ' each copy.
                .Cells(3 + 62 * (vi - 1), 113) = IIf(IsDBNull(dt(0).Item("実施年月").ToString), "", Mid(dt(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + 62 * (vi - 1), 117) = IIf(IsDBNull(dt(0).Item("実施年月").ToString), "", Mid(dt(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + 62 * (vi - 1), 129) = IIf(IsDBNull(dt(0).Item("実施年月").ToString), "", Mid(dt(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + 62 * (vi - 1), 133) = IIf(IsDBNull(dt(0).Item("実施年月").ToString), "", Right(dt(0).Item("実施年月").ToString, 1))
            Next vi
            '------------------------------------------------------------------------------
            '公費負担者番号
            For wi = 1 To 3
                ' Scheme n's number goes only to copy n. The tests read the 利用者登録 form's text
                ' boxes, not the database row. The boxes fill by position from the left and the
                ' last box always takes the final character, so the value is expected to be
                ' exactly eight characters long.
                If wi = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Worked example: a 公費1負担者番号 of 12345678 puts 1 to 8 into row 3, columns 24 to
                    ' 59 in steps of 5. Copies 2 and 3 use the same columns at rows 65 and 127 for
                    ' schemes 2 and 3. A copy whose 利用者登録 box is empty keeps the template's boxes
                    ' untouched.
                    .Cells(3 + 62 * (wi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Left(dt(0).Item("公費1負担者番号").ToString, 1))
                    .Cells(3 + 62 * (wi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + 62 * (wi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + 62 * (wi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + 62 * (wi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + 62 * (wi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + 62 * (wi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Mid(dt(0).Item("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + 62 * (wi - 1), 59) = IIf(IsDBNull(dt(0).Item("公費1負担者番号").ToString), "", Right(dt(0).Item("公費1負担者番号").ToString, 1))
                End If
                If wi = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then
                    .Cells(3 + 62 * (wi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Left(dt(0).Item("公費2負担者番号").ToString, 1))
                    .Cells(3 + 62 * (wi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + 62 * (wi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + 62 * (wi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + 62 * (wi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + 62 * (wi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + 62 * (wi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Mid(dt(0).Item("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + 62 * (wi - 1), 59) = IIf(IsDBNull(dt(0).Item("公費2負担者番号").ToString), "", Right(dt(0).Item("公費2負担者番号").ToString, 1))
                End If
                If wi = 3 AndAlso 利用者登録.txt公費3負担者番号.Text <> "" Then
                    .Cells(3 + 62 * (wi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Left(dt(0).Item("公費3負担者番号").ToString, 1))
                    .Cells(3 + 62 * (wi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 2, 1))
                    .Cells(3 + 62 * (wi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 3, 1))
                    .Cells(3 + 62 * (wi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 4, 1))
                    .Cells(3 + 62 * (wi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 5, 1))
                    .Cells(3 + 62 * (wi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 6, 1))
                    .Cells(3 + 62 * (wi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Mid(dt(0).Item("公費3負担者番号").ToString, 7, 1))
                    .Cells(3 + 62 * (wi - 1), 59) = IIf(IsDBNull(dt(0).Item("公費3負担者番号").ToString), "", Right(dt(0).Item("公費3負担者番号").ToString, 1))
                End If
            Next wi
            '------------------------------------------------------------------------------
            '公費受給者番号
            For xi = 1 To 3
                ' Copy n as in the 負担者番号 section. The 受給者番号 fills seven boxes and is
                ' expected to be exactly seven characters long.
                If xi = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                    ' With 1234567, row 4 of copy 1 gets 1 to 7 in columns 24 to 54, in steps of
                    ' 5. Column 59, which the 負担者番号 row uses for its eighth digit, is not written
                    ' on this row.
                    .Cells(4 + 62 * (xi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Left(dt(0).Item("公費1受給者番号").ToString, 1))
                    .Cells(4 + 62 * (xi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Mid(dt(0).Item("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + 62 * (xi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Mid(dt(0).Item("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + 62 * (xi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Mid(dt(0).Item("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + 62 * (xi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Mid(dt(0).Item("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + 62 * (xi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Mid(dt(0).Item("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + 62 * (xi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費1受給者番号").ToString), "", Right(dt(0).Item("公費1受給者番号").ToString, 1))
                End If
                If xi = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                    .Cells(4 + 62 * (xi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Left(dt(0).Item("公費2受給者番号").ToString, 1))
                    .Cells(4 + 62 * (xi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Mid(dt(0).Item("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + 62 * (xi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Mid(dt(0).Item("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + 62 * (xi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Mid(dt(0).Item("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + 62 * (xi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Mid(dt(0).Item("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + 62 * (xi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Mid(dt(0).Item("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + 62 * (xi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費2受給者番号").ToString), "", Right(dt(0).Item("公費2受給者番号").ToString, 1))
                End If
                If xi = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then
                    .Cells(4 + 62 * (xi - 1), 24) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Left(dt(0).Item("公費3受給者番号").ToString, 1))
                    .Cells(4 + 62 * (xi - 1), 29) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Mid(dt(0).Item("公費3受給者番号").ToString, 2, 1))
                    .Cells(4 + 62 * (xi - 1), 34) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Mid(dt(0).Item("公費3受給者番号").ToString, 3, 1))
                    .Cells(4 + 62 * (xi - 1), 39) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Mid(dt(0).Item("公費3受給者番号").ToString, 4, 1))
                    .Cells(4 + 62 * (xi - 1), 44) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Mid(dt(0).Item("公費3受給者番号").ToString, 5, 1))
                    .Cells(4 + 62 * (xi - 1), 49) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Mid(dt(0).Item("公費3受給者番号").ToString, 6, 1))
                    .Cells(4 + 62 * (xi - 1), 54) = IIf(IsDBNull(dt(0).Item("公費3受給者番号").ToString), "", Right(dt(0).Item("公費3受給者番号").ToString, 1))
                End If
            Next xi

            '------------------------------------------------------------------------------
            '保険者番号
            For yi = 1 To 3

                ' Six boxes at columns 121 to 141, in steps of 4, on row 5 of every copy, whatever
                ' the 公費 scheme. The last box always gets the final character, so a value longer
                ' than six characters loses its sixth and later middle characters: 1234567 prints
                ' 1, 2, 3, 4, 5, 7.
                .Cells(5 + 62 * (yi - 1), 121) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Left(dt(0).Item("保険者番号").ToString, 1))
                .Cells(5 + 62 * (yi - 1), 125) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Mid(dt(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + 62 * (yi - 1), 129) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Mid(dt(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + 62 * (yi - 1), 133) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Mid(dt(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + 62 * (yi - 1), 137) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Mid(dt(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + 62 * (yi - 1), 141) = IIf(IsDBNull(dt(0).Item("保険者番号").ToString), "", Right(dt(0).Item("保険者番号").ToString, 1))
            Next yi

            '------------------------------------------------------------------------------
            '被保険者番号
            For zi = 1 To 3

                ' Ten boxes at row 7, columns 21 to 66 in steps of 5, filled from the left. A
                ' shorter value still puts its last character in column 66: 123456789 fills
                ' columns 21 to 61 with 1 to 9 and writes 9 again in column 66.
                .Cells(7 + 62 * (zi - 1), 21) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Left(dt(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + 62 * (zi - 1), 26) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + 62 * (zi - 1), 31) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + 62 * (zi - 1), 36) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + 62 * (zi - 1), 41) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + 62 * (zi - 1), 46) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + 62 * (zi - 1), 51) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + 62 * (zi - 1), 56) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + 62 * (zi - 1), 61) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Mid(dt(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + 62 * (zi - 1), 66) = IIf(IsDBNull(dt(0).Item("被保険者番号").ToString), "", Right(dt(0).Item("被保険者番号").ToString, 1))
            Next zi
            '------------------------------------------------------------------------------
            '利用者フリガナ
            For ai = 1 To 3

                ' Name fields go whole into a single cell each at column 21: フリガナ on row 9 and 氏名
                ' on row 10 of each copy.
                .Cells(9 + 62 * (ai - 1), 21) = IIf(IsDBNull(dt(0).Item("フリガナ").ToString), "", dt(0).Item("フリガナ").ToString)
                .Cells(10 + 62 * (ai - 1), 21) = IIf(IsDBNull(dt(0).Item("氏名").ToString), "", dt(0).Item("氏名").ToString)

            Next ai
            '------------------------------------------------------------------------------
            '生年月日 M
            xlWS_objs = xlWS1.Shapes

            ' Draws an unfilled ring around the printed choice on each copy, picked by the first
            ' character of 生年月日. M, T and S map to x positions 74.25, 107.25 and 141.0 points. Any
            ' other first character, including that of an empty value, draws nothing, so all
            ' choices stay unmarked.
            For bi = 1 To 3

                If Left(dt(0).Item("生年月日").ToString, 1) = "M" Then

                    ' AddShape takes left, top, width and height in points. The ring is 12 by 12,
                    ' with its top at 135.5 in copy 1, 927.5 in copy 2 and 1719.5 in copy 3, since
                    ' each copy sits 792 points lower.
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 74.25, 135.5 + 792 * (bi - 1), 12, 12)
                    ' With the fill hidden and a 0.75-point outline in scheme colour 0, the oval
                    ' circles the text beneath it without covering it. The same four-line recipe
                    ' is repeated for every ring in this routine.
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If Left(dt(0).Item("生年月日").ToString, 1) = "T" Then

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 107.25, 135.5 + 792 * (bi - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If Left(dt(0).Item("生年月日").ToString, 1) = "S" Then

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 141.0, 135.5 + 792 * (bi - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If
            Next bi
            '------------------------------------------------------------------------------
            '生年月日
            For ci = 1 To 3

                ' 生年月日 is read as a fixed-position string. Character 1 is the letter tested above,
                ' characters 2-3, 5-6 and 8 onward hold the two-digit parts, and characters 4 and
                ' 7 are skipped. A nine-character value with digits 4, 5 / 0, 3 / 1, 2 in those
                ' places writes 4, 5, 0, 3, 1, 2 into columns 21, 24, 30, 33, 39 and 42 of row 13.
                .Cells(13 + 62 * (ci - 1), 21) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Mid(dt(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + 62 * (ci - 1), 24) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Mid(dt(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + 62 * (ci - 1), 30) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Mid(dt(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + 62 * (ci - 1), 33) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Mid(dt(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + 62 * (ci - 1), 39) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Mid(dt(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + 62 * (ci - 1), 42) = IIf(IsDBNull(dt(0).Item("生年月日").ToString), "", Right(dt(0).Item("生年月日").ToString, 1))

            Next ci
            '------------------------------------------------------------------------------
            '性別
            For di = 1 To 3

                ' Re-reading Shapes on each pass still refers to the same worksheet's shapes, so
                ' rings from earlier sections stay on the sheet.
                xlWS_objs = xlWS1.Shapes

                ' Only the exact strings 男 and 女 draw a ring, at x 197.25 or 228.75, with its top
                ' at 139.55 plus 792 per copy. Any other text, including one with surrounding
                ' spaces, leaves both choices unmarked.
                If dt(0).Item("性別").ToString = "男" Then

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 197.25, 139.55 + 792 * (di - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("性別").ToString = "女" Then

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 228.75, 139.55 + 792 * (di - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If
            Next di
            '------------------------------------------------------------------------------
            '要介護状態区分
            xlWS_objs = xlWS1.Shapes

            For ei = 1 To 3

                ' Each of the seven recognised values first overwrites row 14, column 21 with a
                ' label line beginning 要支援 or 要介護, then rings the level digit. The x position
                ' steps by 21 points per level: 135.75, 156.75, 177.75, 198.75 and 219.75 for
                ' levels 1 to 5. So 要支援1 and 要介護1 share a position and differ only in the written
                ' label. An unrecognised value writes no label and draws no ring.
                If dt(0).Item("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (ei - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 177.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 198.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 62 * (ei - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 219.75, 164.255 + 792 * (ei - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75

                End If
            Next ei
            '------------------------------------------------------------------------------
            '認定有効期間開始
            For fi = 1 To 3

                ' Uses the same fixed-position reading as 生年月日, but with no ring for the first
                ' character. Characters 2, 3, 5, 6, 8 and the last go to row 15, columns 28, 32,
                ' 40, 44, 52 and 56.
                .Cells(15 + 62 * (fi - 1), 28) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Mid(dt(0).Item("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 62 * (fi - 1), 32) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Mid(dt(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 62 * (fi - 1), 40) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Mid(dt(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 62 * (fi - 1), 44) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Mid(dt(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 62 * (fi - 1), 52) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Mid(dt(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 62 * (fi - 1), 56) = IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString), "", Right(dt(0).Item("認定有効期間開始").ToString, 1))

            Next fi
            '------------------------------------------------------------------------------
            '認定有効期間終了
            For gi = 1 To 3

                ' Identical layout one row lower, on row 16, for the end date.
                .Cells(16 + 62 * (gi - 1), 28) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Mid(dt(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 62 * (gi - 1), 32) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Mid(dt(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 62 * (gi - 1), 40) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Mid(dt(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 62 * (gi - 1), 44) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Mid(dt(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 62 * (gi - 1), 52) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Mid(dt(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 62 * (gi - 1), 56) = IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString), "", Right(dt(0).Item("認定有効期間終了").ToString, 1))

            Next gi
            '------------------------------------------------------------------------------
            '請求事業者事業所番号　ブロック　一つ目

            For hi = 1 To 3

                ' Ten boxes at row 7, columns 95 to 140 in steps of 5. They share row 7 with the
                ' 被保険者番号 boxes but sit further right.
                .Cells(7 + 62 * (hi - 1), 95) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 62 * (hi - 1), 100) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 62 * (hi - 1), 105) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 62 * (hi - 1), 110) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 62 * (hi - 1), 115) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 62 * (hi - 1), 120) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 62 * (hi - 1), 125) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 62 * (hi - 1), 130) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 62 * (hi - 1), 135) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 62 * (hi - 1), 140) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))

            Next hi
            '------------------------------------------------------------------------------
            '請求事業者事業所名称　ブロック　二つ目
            For ii = 1 To 3

                ' Writes the whole name into one cell, row 9, column 95. 所在地 and 連絡先 below follow
                ' the same single-cell pattern on rows 12 and 15.
                .Cells(9 + 62 * (ii - 1), 95) = IIf(IsDBNull(dt(0).Item("請求事業者事業所名称").ToString), "", dt(0).Item("請求事業者事業所名称").ToString)

            Next ii
            '------------------------------------------------------------------------------
            '請求事業者郵便番号　ブロック　三つ目
            For ji = 1 To 3

                ' The first three boxes are followed by a wider gap (column 107 to 115) before the
                ' last four. Characters 1–3 and 5–8 of the stored "123-4567" are taken; the hyphen
                ' takes no box.
                .Cells(11 + 62 * (ji - 1), 99) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Left(dt(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 62 * (ji - 1), 103) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 62 * (ji - 1), 107) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 62 * (ji - 1), 115) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 62 * (ji - 1), 119) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 62 * (ji - 1), 123) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 62 * (ji - 1), 127) = IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString), "", Right(dt(0).Item("請求事業者郵便番号").ToString, 1))

            Next ji
            '------------------------------------------------------------------------------
            '請求事業者所在地　ブロック　四つ目
            For ki = 1 To 3

                .Cells(12 + 62 * (ki - 1), 95) = IIf(IsDBNull(dt(0).Item("請求事業者所在地").ToString), "", dt(0).Item("請求事業者所在地").ToString)

            Next ki
            '------------------------------------------------------------------------------
            '請求事業者連絡先　ブロック　五つ目
            For li = 1 To 3

                ' Uses column 108, not 95 like the other single-cell fields in this block.
                .Cells(15 + 62 * (li - 1), 108) = IIf(IsDBNull(dt(0).Item("請求事業者連絡先").ToString), "", dt(0).Item("請求事業者連絡先").ToString)

            Next li
            '------------------------------------------------------------------------------
            '居宅サービス計画　加入
            For mi = 1 To 3

                ' Exactly one ring is drawn per copy. It goes at x 58.5 when 居宅サービス計画 equals
                ' either listed string, otherwise at x 151.5, with its top at 217.55 plus 792 per
                ' copy in both cases. An empty or NULL value therefore gets the second position
                ' rather than leaving both unmarked.
                If dt(0).Item("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0).Item("居宅サービス計画").ToString = "介護予防支援事業者作成" Then

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 58.5, 217.55 + 792 * (mi - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75
                Else

                    xlWS_obj = xlWS_objs.AddShape(Office.MsoAutoShapeType.msoShapeOval, 151.5, 217.55 + 792 * (mi - 1), 12, 12)
                    xlWS_obj.Fill.Visible = Office.MsoTriState.msoFalse
                    xlWS_obj.Line.ForeColor.SchemeColor = 0
                    xlWS_obj.Line.Weight = 0.75
                End If
            Next mi
            '------------------------------------------------------------------------------
            '請求事業者事業所番号　計画
            For ni = 1 To 3

                ' The ten boxes at row 19, columns 21 to 57 in steps of 4, are filled from the
                ' same 請求事業者事業所番号 column as row 7, so both places show the same number.
                .Cells(19 + 62 * (ni - 1), 21) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 62 * (ni - 1), 25) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 62 * (ni - 1), 29) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 62 * (ni - 1), 33) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 62 * (ni - 1), 37) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 62 * (ni - 1), 41) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 62 * (ni - 1), 45) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 62 * (ni - 1), 49) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 62 * (ni - 1), 53) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 62 * (ni - 1), 57) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))

            Next ni
            '------------------------------------------------------------------------------
            '居宅サービス計画事業所名称
            For oi = 1 To 3

                ' 居宅サービス計画事業所名称 goes whole into row 20, column 21, directly under those boxes.
                .Cells(20 + 62 * (oi - 1), 21) = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString), "", dt(0).Item("居宅サービス計画事業所名称").ToString)

            Next oi
            '------------------------------------------------------------------------------
            '入所年月日
            For pi = 1 To 3

                ' Dates are split like 生年月日 but without a ring for the first character. Characters
                ' 2, 3, 5, 6, 8 and the last go to row 18, columns 109, 113, 121, 125, 133 and
                ' 137. For an empty value, Mid and Right return empty strings, so all six cells
                ' are set blank rather than skipped.
                If Not IsDBNull(dt(0).Item("入所年月日").ToString) Then

                    .Cells(18 + 62 * (pi - 1), 109) = Mid(dt(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + 62 * (pi - 1), 113) = Mid(dt(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + 62 * (pi - 1), 121) = Mid(dt(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + 62 * (pi - 1), 125) = Mid(dt(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + 62 * (pi - 1), 133) = Mid(dt(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + 62 * (pi - 1), 137) = Right(dt(0).Item("入所年月日").ToString, 1)

                End If
            Next pi
            '------------------------------------------------------------------------------
            '退所年月日
            For qi = 1 To 3
                ' Same splitting as 入所年月日, written one row lower on row 19 of each copy.
                If Not IsDBNull(dt(0).Item("退所年月日").ToString) Then

                    .Cells(19 + 62 * (qi - 1), 109) = Mid(dt(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + 62 * (qi - 1), 113) = Mid(dt(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + 62 * (qi - 1), 121) = Mid(dt(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + 62 * (qi - 1), 125) = Mid(dt(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + 62 * (qi - 1), 133) = Mid(dt(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + 62 * (qi - 1), 137) = Right(dt(0).Item("退所年月日").ToString, 1)

                End If
            Next qi
            '------------------------------------------------------------------------------
            '短期入所実日数
            For ri = 1 To 3

                If Not IsDBNull(dt(0).Item("短期入所実日数").ToString) Then
                    ' Two right-aligned boxes. A two-character value such as 15 writes 1 and 5
                    ' into columns 137 and 141. A single digit such as 7 leaves column 137 blank
                    ' and puts 7 in column 141. For longer values only the last character appears,
                    ' in column 141.
                    .Cells(20 + 62 * (ri - 1), 137) = IIf(Len(dt(0).Item("短期入所実日数").ToString) = 2, Left(dt(0).Item("短期入所実日数").ToString, 1), "")
                    .Cells(20 + 62 * (ri - 1), 141) = Right(dt(0).Item("短期入所実日数").ToString, 1)
                End If

            Next ri
            '------------------------------------------------------------------------------
            '計画単位数
            For si = 1 To 3

                If Not IsDBNull(dt(0).Item("計画単位数").ToString) Then

                    ' Six right-aligned digit boxes at columns 25 to 50, in steps of 5. Each box
                    ' takes the character at its own distance from the end and is blank when the
                    ' number is too short. Trace for 1234 (length 4): columns 25 and 30 are blank,
                    ' 35 gets 1, 40 gets 2, 45 gets 3 and 50 gets 4. A value over six characters
                    ' fills only column 50, with its last character. An empty value blanks all six
                    ' boxes.
                    .Cells(43 + 62 * (si - 1), 25) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Left(dt(0).Item("計画単位数").ToString, 1), "")
                    .Cells(43 + 62 * (si - 1), 30) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Left(dt(0).Item("計画単位数").ToString, 1), ""))
                    .Cells(43 + 62 * (si - 1), 35) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Left(dt(0).Item("計画単位数").ToString, 1), "")))
                    .Cells(43 + 62 * (si - 1), 40) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Left(dt(0).Item("計画単位数").ToString, 1), ""))))
                    .Cells(43 + 62 * (si - 1), 45) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 2, Left(dt(0).Item("計画単位数").ToString, 1), "")))))
                    .Cells(43 + 62 * (si - 1), 50) = Right(dt(0).Item("計画単位数").ToString, 1)

                End If
            Next si
            '------------------------------------------------------------------------------
            '限度額管理対象単位数
            For ti = 1 To 3

                If Not IsDBNull(dt(0).Item("限度額管理対象単位数").ToString) Then

                    ' Same right-aligned six-box pattern as 計画単位数, one row lower on row 44.
                    .Cells(44 + 62 * (ti - 1), 25) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                    .Cells(44 + 62 * (ti - 1), 30) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(44 + 62 * (ti - 1), 35) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(44 + 62 * (ti - 1), 40) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(44 + 62 * (ti - 1), 45) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(44 + 62 * (ti - 1), 50) = Right(dt(0).Item("限度額管理対象単位数").ToString, 1)

                End If
            Next ti
            '------------------------------------------------------------------------------
            '限度額管理対象外単位数
            For ui = 1 To 3

                If Not IsDBNull(dt(0).Item("限度額管理対象外単位数").ToString) Then

                    ' Row 45, same pattern.
                    .Cells(45 + 62 * (ui - 1), 25) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(45 + 62 * (ui - 1), 30) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(45 + 62 * (ui - 1), 35) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(45 + 62 * (ui - 1), 40) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(45 + 62 * (ui - 1), 45) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(45 + 62 * (ui - 1), 50) = Right(dt(0).Item("限度額管理対象外単位数").ToString, 1)

                End If
            Next ui
            '------------------------------------------------------------------------------
            '給付単位数保険分
            For vi2 = 1 To 3

                If Not IsDBNull(dt(0).Item("給付単位数保険分").ToString) Then

                    ' Row 46, columns 25 to 50. The 公費 part of the same row follows at columns 55
                    ' to 80.
                    .Cells(46 + 62 * (vi2 - 1), 25) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                    .Cells(46 + 62 * (vi2 - 1), 30) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))
                    .Cells(46 + 62 * (vi2 - 1), 35) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))
                    .Cells(46 + 62 * (vi2 - 1), 40) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))))
                    .Cells(46 + 62 * (vi2 - 1), 45) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 2, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))))
                    .Cells(46 + 62 * (vi2 - 1), 50) = Right(dt(0).Item("給付単位数保険分").ToString, 1)

                End If
            Next vi2


            '------------------------------------------------------------------------------
            '給付単位数公費分
            For wi2 = 1 To 3

                If Not IsDBNull(dt(0).Item("給付単位数公費分").ToString) Then

                    ' Same right-aligned pattern shifted 30 columns right. For example, 123 leaves
                    ' 55, 60 and 65 blank and writes 1, 2 and 3 into 70, 75 and 80.
                    .Cells(46 + 62 * (wi2 - 1), 55) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                    .Cells(46 + 62 * (wi2 - 1), 60) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))
                    .Cells(46 + 62 * (wi2 - 1), 65) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))
                    .Cells(46 + 62 * (wi2 - 1), 70) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))))
                    .Cells(46 + 62 * (wi2 - 1), 75) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 2, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))))
                    .Cells(46 + 62 * (wi2 - 1), 80) = Right(dt(0).Item("給付単位数公費分").ToString, 1)

                End If
            Next wi2
            '------------------------------------------------------------------------------
            '単位数単価
            For xi2 = 1 To 3

                ' Four boxes on row 47. The first two always take characters 1 and 2, the third
                ' character is skipped, and the last two take characters 4 and 5. A two-character
                ' value such as 10 writes 1, 0, 0, 0: column 35 becomes 0 and column 40 takes the
                ' last character, 0. A four-character value such as 11.4 writes 1, 1, 4, 0, with
                ' column 40 forced to 0. A five-character value such as 10.72 writes 1, 0, 7, 2.
                .Cells(47 + 62 * (xi2 - 1), 25) = Left(dt(0).Item("単位数単価").ToString, 1)
                .Cells(47 + 62 * (xi2 - 1), 30) = Mid(dt(0).Item("単位数単価").ToString, 2, 1)
                .Cells(47 + 62 * (xi2 - 1), 35) = IIf(Len(dt(0).Item("単位数単価").ToString) = 2, 0, Mid(dt(0).Item("単位数単価").ToString, 4, 1))
                .Cells(47 + 62 * (xi2 - 1), 40) = IIf(Len(dt(0).Item("単位数単価").ToString) = 4, 0, Right(dt(0).Item("単位数単価").ToString, 1))

            Next xi2
            '------------------------------------------------------------------------------
            '保険給付率
            For ui2 = 1 To 3
                ' 保険給付率 is treated as a fraction and scaled by 100. For 0.9 the result is 90, so
                ' column 25 is blank, column 30 gets 9 and column 35 gets 0. For 1 the result is
                ' 100, so columns 25, 30 and 35 get 1, 0 and 0. These lines run for every copy
                ' with no NULL check, so CDbl on an empty value raises an error that skips saving
                ' and goes straight to the Finally block.
                .Cells(48 + 62 * (ui2 - 1), 25) = IIf(CDbl(dt(0).Item("保険給付率").ToString) * 100 = 100, 1, "")
                .Cells(48 + 62 * (ui2 - 1), 30) = IIf(CDbl(dt(0).Item("保険給付率").ToString) * 100 < 100, Left(CDbl(dt(0).Item("保険給付率").ToString) * 100, 1), 0)
                .Cells(48 + 62 * (ui2 - 1), 35) = Right(CDbl(dt(0).Item("保険給付率").ToString) * 100, 1)

            Next ui2
            '------------------------------------------------------------------------------
            '公費給付率
            For yi2 = 1 To 3

                If yi2 = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then

                    ' Here the NULL test is on the raw field. A NULL rate leaves that copy's three
                    ' boxes unwritten, and so does an empty 受給者番号 box on 利用者登録.
                    If Not IsDBNull(dt(0).Item("公費1給付率")) Then

                        ' 公費 rates are compared with 100 directly, so unlike 保険給付率 they are stored
                        ' as whole percentages: "100" writes 1, 0, 0 and "90" writes blank, 9, 0.
                        ' Scheme n's rate goes only to copy n and must be numeric text for CDbl.
                        .Cells(48 + 62 * (yi2 - 1), 55) = IIf(CDbl(dt(0).Item("公費1給付率").ToString) = 100, 1, "")
                        .Cells(48 + 62 * (yi2 - 1), 60) = IIf(CDbl(dt(0).Item("公費1給付率").ToString) < 100, Left(dt(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(48 + 62 * (yi2 - 1), 65) = Right(dt(0).Item("公費1給付率").ToString, 1)

                    End If
                End If

                If yi2 = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then

                    If Not IsDBNull(dt(0).Item("公費2給付率")) Then

                        .Cells(48 + 62 * (yi2 - 1), 55) = IIf(CDbl(dt(0).Item("公費2給付率").ToString) = 100, 1, "")
                        .Cells(48 + 62 * (yi2 - 1), 60) = IIf(CDbl(dt(0).Item("公費2給付率").ToString) < 100, Left(dt(0).Item("公費2給付率").ToString, 1), 0)
                        .Cells(48 + 62 * (yi2 - 1), 65) = Right(dt(0).Item("公費2給付率").ToString, 1)

                    End If
                End If

                If yi2 = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then

                    If Not IsDBNull(dt(0).Item("公費3給付率")) Then

                        .Cells(48 + 62 * (yi2 - 1), 55) = IIf(CDbl(dt(0).Item("公費3給付率").ToString) = 100, 1, "")
                        .Cells(48 + 62 * (yi2 - 1), 60) = IIf(CDbl(dt(0).Item("公費3給付率").ToString) < 100, Left(dt(0).Item("公費3給付率").ToString, 1), 0)
                        .Cells(48 + 62 * (yi2 - 1), 65) = Right(dt(0).Item("公費3給付率").ToString, 1)

                    End If

                End If
            Next yi2
            '------------------------------------------------------------------------------
            '保険請求額保険分
            For vi3 = 1 To 3

                ' Row 49 differs by copy. Copy 1 gets the stored 保険請求額保険分, copy 2 gets an amount
                ' computed below, and copy 3 leaves row 49 as in the template.
                If vi3 = 1 Then

                    If Not IsDBNull(dt(0).Item("保険請求額保険分").ToString) Then

                        ' Same right-aligned six-box pattern as the unit counts, taken from the
                        ' stored value without recalculation.
                        .Cells(49 + 62 * (vi3 - 1), 25) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                        .Cells(49 + 62 * (vi3 - 1), 30) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))
                        .Cells(49 + 62 * (vi3 - 1), 35) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))
                        .Cells(49 + 62 * (vi3 - 1), 40) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))))
                        .Cells(49 + 62 * (vi3 - 1), 45) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 2, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))))
                        .Cells(49 + 62 * (vi3 - 1), 50) = Right(dt(0).Item("保険請求額保険分").ToString, 1)

                    End If
                End If
                '------------------------------------------------------------------------------
                '保険請求額公費分
                If vi3 = 2 Then

                    ' Computes the copy-2 amount as Int(給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率 × 100)
                    ' / 100) − 利用者負担額公費分. Worked example: 1000 units, unit price 10, 公費2給付率 100
                    ' and 保険給付率 0.9 give 1000 × 10 × 10 / 100 = 1000. With a 利用者負担額公費分 of 0, the
                    ' boxes show 1, 0, 0, 0 in columns 35 to 50. This runs whether or not the
                    ' 公費2受給者番号 box is filled. Val turns an empty rate into 0, while CDbl on an
                    ' empty field raises an error.
                    Dim ansbi13 As Integer = Int(CDbl(dt(0).Item("給付単位数公費分").ToString) * CDbl(dt(0).Item("単位数単価").ToString) * (Val(dt(0).Item("公費2給付率").ToString) - Val(CDbl(dt(0).Item("保険給付率").ToString) * 100)) / 100) - CDbl(dt(0).Item("利用者負担額公費分").ToString)

                    ' CStr of the integer feeds the same right-aligned split. A negative result
                    ' keeps its minus sign as a character, so -50 has length 3 and fills columns
                    ' 40, 45 and 50 with -, 5 and 0.
                    .Cells(49 + 62 * (vi3 - 1), 25) = IIf(Len(CStr(ansbi13)) = 6, Left(ansbi13, 1), "")
                    .Cells(49 + 62 * (vi3 - 1), 30) = IIf(Len(CStr(ansbi13)) = 6, Mid(ansbi13, 2, 1), IIf(Len(CStr(ansbi13)) = 5, Left(ansbi13, 1), ""))
                    .Cells(49 + 62 * (vi3 - 1), 35) = IIf(Len(CStr(ansbi13)) = 6, Mid(ansbi13, 3, 1), IIf(Len(CStr(ansbi13)) = 5, Mid(ansbi13, 2, 1), IIf(Len(CStr(ansbi13)) = 4, Left(ansbi13, 1), "")))
                    .Cells(49 + 62 * (vi3 - 1), 40) = IIf(Len(CStr(ansbi13)) = 6, Mid(ansbi13, 4, 1), IIf(Len(CStr(ansbi13)) = 5, Mid(ansbi13, 3, 1), IIf(Len(CStr(ansbi13)) = 4, Mid(ansbi13, 2, 1), IIf(Len(CStr(ansbi13)) = 3, Left(ansbi13, 1), ""))))
                    .Cells(49 + 62 * (vi3 - 1), 45) = IIf(Len(CStr(ansbi13)) = 6, Mid(ansbi13, 5, 1), IIf(Len(CStr(ansbi13)) = 5, Mid(ansbi13, 4, 1), IIf(Len(CStr(ansbi13)) = 4, Mid(ansbi13, 3, 1), IIf(Len(CStr(ansbi13)) = 3, Mid(ansbi13, 2, 1), IIf(Len(CStr(ansbi13)) = 2, Left(ansbi13, 1), "")))))
                    .Cells(49 + 62 * (vi3 - 1), 50) = Right(ansbi13, 1)
                End If

            Next vi3
            '------------------------------------------------------------------------------

        End With


        ' Suppresses Excel's prompts, such as the overwrite confirmation, so SaveAs cannot stop
        ' and wait for input in the hidden instance.
        xlApp.DisplayAlerts = False
        ' Version is compared as a number, and saving as .xlsx is attempted only from version 12
        ' on. On an older Excel nothing is saved, and the Finally block quits without prompting,
        ' discarding the filled workbook.
        If xlApp.Version >= 12 Then
            Dim 保存パーツ As String
            保存パーツ = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs targets ActiveWorkbook, the workbook opened from the template, using the same
            ' path that was deleted at the start. xlNoChange leaves the workbook's access mode as
            ' it is.
            xlApp.ActiveWorkbook.SaveAs(保存パーツ, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' Close(True) saves to the path just used and then closes the workbook. Alerts are
            ' still off, so it does not prompt.
            xlApp.ActiveWorkbook.Close(True)


        End If
        ' Alerts are switched back on here. The Finally block turns them off again so that Quit
        ' cannot raise a save prompt.
        xlApp.DisplayAlerts = True
        cn.Close()
        Finally
            ' Runs after success or after any error inside Try. Alerts go off first so Quit does
            ' not ask about unsaved changes, for example when the version check skipped saving or
            ' an error stopped the fill partway through.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' MRComObject receives the application object only after Quit, so Excel is told to
            ' close before the reference is handed over.
            MRComObject(xlApp)
        End Try

    End Sub
End Module
