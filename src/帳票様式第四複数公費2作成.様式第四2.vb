' Copies one row of claim data from an Access database into a per-client, per-month Excel workbook
' and saves it back. The month and number shown on 提供サービス_実績フォロー select the row of the 様式第四 table,
' and the client name and month on that form also build the workbook path. 利用者登録 decides whether
' each page copy gets its public program's rate. Most fields are written into the first sheet
' twice, usually split into single characters across boxed cells, and one of two printed choices
' is marked with a drawn oval. The workbook must already exist, and the Finally block closes the
' connection, quits Excel and passes each COM object to MRComObject whether or not the writes
' succeeded.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Module 帳票様式第四複数公費2作成


    ''' <summary>
    ''' Fills the 様式第四 multi-public-subsidy statement for the client and month selected on
    ''' 提供サービス_実績フォロー. Each value is written into two page copies, and the result is saved to
    ''' Documents.
    ''' </summary>
    Public Sub 様式第四2()



        ' These objects are declared before the Try so that the Finally block can reach them. Any
        ' that are still unassigned when an error occurs are passed to MRComObject as Nothing.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlSheet As Worksheet
        Dim xlSheets As Sheets
        ' objPics holds the sheet's shape collection and objPic holds the most recently added
        ' oval. After the loop, only the second copy's oval is still referenced by objPic when
        ' cleanup runs.
        Dim objPics As Microsoft.Office.Interop.Excel.Shapes
        Dim objPic As Microsoft.Office.Interop.Excel.Shape
        ' The connection, adapter and table serve a single query, and the first row it returns
        ' feeds every database-driven cell write below.
        Dim cnnDB As OleDbConnection
        Dim adpDB As OleDbDataAdapter
        Dim dtbDB As System.Data.DataTable
        ' A new Excel instance is started on each call and quit in the Finally block, so separate
        ' calls do not share an application object.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application

        ' Each counter drives exactly one For loop that runs from 1 to 2, once per page copy. Copy
        ' n gets a row offset of 64 × (n − 1): 0 for copy 1 and 64 for copy 2.
        Dim i As Integer
        Dim ii As Integer
        Dim iii As Integer
        Dim iv As Integer
        Dim v As Integer
        Dim vi As Integer
        Dim vii As Integer
        Dim viii As Integer
        Dim ix As Integer
        Dim x As Integer
        Dim xi As Integer
        Dim xii As Integer
        Dim xiii As Integer
        Dim xiv As Integer
        Dim xv As Integer
        Dim xvi As Integer
        Dim xvii As Integer
        Dim xviii As Integer
        Dim xix As Integer
        Dim xx As Integer
        Dim xxi As Integer
        Dim xxii As Integer
        Dim xxiii As Integer
        Dim xxiv As Integer
        Dim xxv As Integer
        Dim xxvi As Integer
        Dim xxvii As Integer

        'Excelを使うための定型文

        xlApp = New Microsoft.Office.Interop.Excel.Application
        ' The Try begins only after Excel has been created. A failure while opening the workbook,
        ' querying or writing cells therefore still reaches the Finally block's Quit and release
        ' calls.
        Try

        ' The Workbooks collection is kept in its own variable so the Finally block can pass it to
        ' MRComObject separately from the workbook.
        xlBooks = xlApp.Workbooks
        'テンプレートを開く

        Dim sFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The file opened is a per-client, per-month workbook in Documents, named from the client
        ' name and month shown on the form. It must already exist. The third argument opens it
        ' writable.
        xlBook = xlBooks.Open(sFilePath, , False)

        'シートを指定する
        xlSheets = xlBook.Worksheets
        ' Writes go to whichever sheet is first in tab order. Moving another tab to the front
        ' would redirect every cell write and every oval to that sheet.
        xlSheet = xlSheets.Item(1) 'インデックスはシートのタブの位置（1～）

        ' Excel stays hidden for the whole run, so no window appears while cells and shapes are
        ' written.
        xlApp.Visible = False

        xlApp.Visible = False

        ' The Jet 4.0 provider runs only in a 32-bit process, so the application must run as x86.
        cnnDB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly before Fill and stays open until the Finally block
        ' closes it.
        cnnDB.Open()

        'データアダプタにSQLを指定
        adpDB = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cnnDB)
        ' OleDb binds ? placeholders by position, not by the parameter names. The month must
        ' therefore be added before the number. It is passed as the combo box's text exactly as
        ' displayed.
        adpDB.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number. Text that does not start with digits gives 0, which
        ' then matches 整理番号 0.
        adpDB.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'データテーブルに転送
        dtbDB = New System.Data.DataTable()
        ' Every field below comes from the first row returned. Further rows are ignored, and at
        ' least one row must exist.
        adpDB.Fill(dtbDB)

        ' Every block is written twice. The second page copy sits 64 rows below the first, so row
        ' r on copy 1 is row r + 64 on copy 2. Any row change in the template must keep this
        ' 64-row gap.
        With xlSheet
            '様式第四２


            For i = 1 To 2

                ' Date fields are read by position from a nine-character value. Characters 2–3,
                ' 5–6 and 8–9 go to the year, month and day boxes; characters 1, 4 and 7 are
                ' skipped. The last box uses Right, so it matches character 9 only when the value
                ' is exactly nine characters long. A null field becomes an empty string and leaves
                ' all six boxes blank.
                .Cells(15 + 64 * (i - 1), 28) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Mid(dtbDB(0).Item("認定有効期間開始").ToString, 2, 1))
                ' Each date uses two boxes per part, four columns apart, with eight columns
                ' between parts. The year goes in 28/32, the month in 40/44 and the day in 52/56.
                ' For a nine-character value "x12x34x56", these boxes read 1, 2, 3, 4, 5, 6.
                .Cells(15 + 64 * (i - 1), 32) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Mid(dtbDB(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 64 * (i - 1), 40) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Mid(dtbDB(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 64 * (i - 1), 44) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Mid(dtbDB(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 64 * (i - 1), 52) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Mid(dtbDB(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 64 * (i - 1), 56) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間開始").ToString), "", Right(dtbDB(0).Item("認定有効期間開始").ToString, 1))
            Next i

            ' The validity end date uses the same positional split and columns as the start date,
            ' one row lower (row 16, or 80 on copy 2).
            For ii = 1 To 2

                .Cells(16 + 64 * (ii - 1), 28) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Mid(dtbDB(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 64 * (ii - 1), 32) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Mid(dtbDB(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 64 * (ii - 1), 40) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Mid(dtbDB(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 64 * (ii - 1), 44) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Mid(dtbDB(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 64 * (ii - 1), 52) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Mid(dtbDB(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 64 * (ii - 1), 56) = IIf(IsDBNull(dtbDB(0).Item("認定有効期間終了").ToString), "", Right(dtbDB(0).Item("認定有効期間終了").ToString, 1))
            Next ii


            ' The office number row is row 7 on copy 1 and row 71 on copy 2, with its boxes at
            ' columns 95 to 140.
            For iii = 1 To 2
                ' The office number fills ten boxes five columns apart. It must be exactly ten
                ' characters long, since the last box takes the final character whatever the
                ' length.
                .Cells(7 + 64 * (iii - 1), 95) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Left(dtbDB(0).Item("請求事業者事業所番号").ToString, 1))
                ' Example: for "1234567890", columns 95, 100, …, 140 receive 1, 2, …, 9, 0. For a
                ' nine-character value, Mid(…, 9, 1) and Right(…, 1) both return the ninth
                ' character, so it is printed twice and the tenth box is not blank.
                .Cells(7 + 64 * (iii - 1), 100) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 64 * (iii - 1), 105) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 64 * (iii - 1), 110) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 64 * (iii - 1), 115) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 64 * (iii - 1), 120) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 64 * (iii - 1), 125) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 64 * (iii - 1), 130) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 64 * (iii - 1), 135) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 64 * (iii - 1), 140) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Right(dtbDB(0).Item("請求事業者事業所番号").ToString, 1))
            Next iii

            For iv = 1 To 2
                ' The office name is written whole into a single cell at column 95. It is not
                ' split into boxes.
                .Cells(9 + 64 * (iv - 1), 95) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所名称").ToString), "", dtbDB(0).Item("請求事業者事業所名称").ToString)
            Next iv


            ' The postal code goes on row 11, or row 75 on copy 2.
            For v = 1 To 2
                ' The postal code is stored as "123-4567": boxes 1–3 take characters 1–3 and boxes
                ' 4–7 take characters 5–8; the hyphen takes no box. The wider column gap between
                ' the third and fourth boxes comes from the template.
                .Cells(11 + 64 * (v - 1), 99) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Left(dtbDB(0).Item("請求事業者郵便番号").ToString, 1))
                ' Example: "123-4567" puts 1, 2, 3 in columns 99, 103 and 107, and 4, 5, 6, 7 in
                ' columns 115, 119, 123 and 127. Character 4, the hyphen, is never read.
                .Cells(11 + 64 * (v - 1), 103) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Mid(dtbDB(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 64 * (v - 1), 107) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Mid(dtbDB(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 64 * (v - 1), 115) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Mid(dtbDB(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 64 * (v - 1), 119) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Mid(dtbDB(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 64 * (v - 1), 123) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Mid(dtbDB(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 64 * (v - 1), 127) = IIf(IsDBNull(dtbDB(0).Item("請求事業者郵便番号").ToString), "", Right(dtbDB(0).Item("請求事業者郵便番号").ToString, 1))
            Next v

            For vi = 1 To 2
                ' The address is written whole into row 12, column 95 of each copy.
                .Cells(12 + 64 * (vi - 1), 95) = IIf(IsDBNull(dtbDB(0).Item("請求事業者所在地").ToString), "", dtbDB(0).Item("請求事業者所在地").ToString)
            Next vi

            For vii = 1 To 2
                ' The contact text is written whole into row 15, column 108, beside the validity
                ' dates that share row 15 on the left.
                .Cells(15 + 64 * (vii - 1), 108) = IIf(IsDBNull(dtbDB(0).Item("請求事業者連絡先").ToString), "", dtbDB(0).Item("請求事業者連絡先").ToString)
            Next vii

            ' Every run adds new ovals to this collection. The workbook is reopened and saved
            ' under the same name, so ovals from earlier runs stay on the sheet, while cells are
            ' simply overwritten.
            objPics = xlSheet.Shapes

            ' Only the exact text "1" places the oval at x 59.25. Any other value, including an
            ' empty string from a null field, places it at x 151.5. Both ovals sit at the same
            ' height.
            For viii = 1 To 2
                '様式を居宅サービス計画
                If dtbDB(0).Item("居宅サービス計画").ToString = "1" Then

                    ' Shapes are placed in points from the sheet's top-left, not by cell. So
                    ' 801.75 is the second copy's vertical offset and has to stay equal to the
                    ' height of the 64 rows skipped by the cell writes. The oval is 12 points
                    ' square with no fill, so the printed choice under it stays visible.
                    objPic = objPics.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 59.25, 211.5 + 801.75 * (viii - 1), 12, 12)
                    ' With the fill turned off, only the outline is drawn. The line weight of 0.75
                    ' is given in points.
                    objPic.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objPic.Line.ForeColor.SchemeColor = 0
                    objPic.Line.Weight = 0.75

                Else

                    ' This branch differs from the one above only in its horizontal position,
                    ' which marks the other printed choice.
                    objPic = objPics.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 211.5 + 801.75 * (viii - 1), 12, 12)
                    objPic.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objPic.Line.ForeColor.SchemeColor = 0
                    objPic.Line.Weight = 0.75

                End If
            Next viii

            ' This block sits on row 19 (row 83 on copy 2) at columns 21 to 57. It is independent
            ' of the header block on row 7, so a change to one layout does not move the other.
            For ix = 1 To 2
                ' The same office number is written again here, in the block at row 19, with boxes
                ' four columns apart.
                .Cells(19 + 64 * (ix - 1), 21) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Left(dtbDB(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 64 * (ix - 1), 25) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 64 * (ix - 1), 29) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 64 * (ix - 1), 33) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 64 * (ix - 1), 37) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 64 * (ix - 1), 41) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 64 * (ix - 1), 45) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 64 * (ix - 1), 49) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 64 * (ix - 1), 53) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Mid(dtbDB(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 64 * (ix - 1), 57) = IIf(IsDBNull(dtbDB(0).Item("請求事業者事業所番号").ToString), "", Right(dtbDB(0).Item("請求事業者事業所番号").ToString, 1))
            Next ix

            For x = 1 To 2
                ' The care plan office name is written whole into row 20, column 21, just below
                ' the office number boxes of the same block.
                .Cells(20 + 64 * (x - 1), 21) = IIf(IsDBNull(dtbDB(0).Item("居宅サービス計画事業所名称").ToString), "", dtbDB(0).Item("居宅サービス計画事業所名称").ToString)
            Next x

            For xi = 1 To 2
                ' The admission date uses the same positional split as the validity dates. Its
                ' columns are 109/113, 121/125 and 133/137, on row 18 or row 82.
                If Not IsDBNull(dtbDB(0).Item("入所年月日").ToString) Then
                    .Cells(18 + 64 * (xi - 1), 109) = Mid(dtbDB(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + 64 * (xi - 1), 113) = Mid(dtbDB(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + 64 * (xi - 1), 121) = Mid(dtbDB(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + 64 * (xi - 1), 125) = Mid(dtbDB(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + 64 * (xi - 1), 133) = Mid(dtbDB(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + 64 * (xi - 1), 137) = Right(dtbDB(0).Item("入所年月日").ToString, 1)
                End If
            Next xi

            For xii = 1 To 2
                ' The discharge date uses the same columns as the admission date, one row lower.
                If Not IsDBNull(dtbDB(0).Item("退所年月日").ToString) Then
                    .Cells(19 + 64 * (xii - 1), 109) = Mid(dtbDB(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + 64 * (xii - 1), 113) = Mid(dtbDB(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + 64 * (xii - 1), 121) = Mid(dtbDB(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + 64 * (xii - 1), 125) = Mid(dtbDB(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + 64 * (xii - 1), 133) = Mid(dtbDB(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + 64 * (xii - 1), 137) = Right(dtbDB(0).Item("退所年月日").ToString, 1)
                End If
            Next xii

            For xiii = 1 To 2
                ' The actual short-stay days go into two boxes, at columns 137 and 141 of row 20.
                If Not IsDBNull(dtbDB(0).Item("短期入所実日数").ToString) Then
                    ' There are two boxes; a one-digit count leaves the tens box blank.
                    .Cells(20 + 64 * (xiii - 1), 137) = IIf(Len(dtbDB(0).Item("短期入所実日数").ToString) = 2, Left(dtbDB(0).Item("短期入所実日数").ToString, 1), "")
                    .Cells(20 + 64 * (xiii - 1), 141) = Right(dtbDB(0).Item("短期入所実日数").ToString, 1)
                End If
            Next xiii

            For xiv = 1 To 2
                ' The planned unit count uses row 46 (row 110 on copy 2), with six boxes five
                ' columns apart at columns 25 to 50.
                If Not IsDBNull(dtbDB(0).Item("計画単位数").ToString) Then
                    ' These are right-aligned digit boxes: a value of length n fills the last n of
                    ' six boxes, and the leading boxes stay blank. Example: "12345" prints blank,
                    ' 1, 2, 3, 4, 5. The last box always takes the final character, so a value
                    ' longer than six characters prints only its last digit. A null field becomes
                    ' an empty string and blanks all six boxes. Mid and Left return an empty
                    ' string past the end of the text, so the branches IIf evaluates for short
                    ' values do not fail. Every six-box amount below follows this pattern.
                    .Cells(46 + 64 * (xiv - 1), 25) = IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 6, Left(dtbDB(0).Item("計画単位数").ToString, 1), "")
                    ' Example of a short value: "250" has length 3, so columns 25, 30 and 35 stay
                    ' blank and columns 40, 45 and 50 receive 2, 5 and 0. Each nested IIf checks
                    ' one length, from longest to shortest.
                    .Cells(46 + 64 * (xiv - 1), 30) = IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 6, Mid(dtbDB(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 5, Left(dtbDB(0).Item("計画単位数").ToString, 1), ""))
                    .Cells(46 + 64 * (xiv - 1), 35) = IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 6, Mid(dtbDB(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 5, Mid(dtbDB(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 4, Left(dtbDB(0).Item("計画単位数").ToString, 1), "")))
                    .Cells(46 + 64 * (xiv - 1), 40) = IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 6, Mid(dtbDB(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 5, Mid(dtbDB(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 4, Mid(dtbDB(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 3, Left(dtbDB(0).Item("計画単位数").ToString, 1), ""))))
                    .Cells(46 + 64 * (xiv - 1), 45) = IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 6, Mid(dtbDB(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 5, Mid(dtbDB(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 4, Mid(dtbDB(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 3, Mid(dtbDB(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("計画単位数").ToString) = 2, Left(dtbDB(0).Item("計画単位数").ToString, 1), "")))))
                    ' The units box ignores the length, so it also prints "0" for a value of "0".
                    .Cells(46 + 64 * (xiv - 1), 50) = Right(dtbDB(0).Item("計画単位数").ToString, 1)
                End If
            Next xiv

            For xv = 1 To 2
                ' The units subject to limit management use row 47, with the same six-box layout.
                If Not IsDBNull(dtbDB(0).Item("限度額管理対象単位数").ToString) Then
                    .Cells(47 + 64 * (xv - 1), 25) = IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 6, Left(dtbDB(0).Item("限度額管理対象単位数").ToString, 1), "")
                    .Cells(47 + 64 * (xv - 1), 30) = IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 5, Left(dtbDB(0).Item("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(47 + 64 * (xv - 1), 35) = IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 4, Left(dtbDB(0).Item("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(47 + 64 * (xv - 1), 40) = IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 3, Left(dtbDB(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(47 + 64 * (xv - 1), 45) = IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dtbDB(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象単位数").ToString) = 2, Left(dtbDB(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(47 + 64 * (xv - 1), 50) = Right(dtbDB(0).Item("限度額管理対象単位数").ToString, 1)
                End If
            Next xv

            For xvi = 1 To 2
                ' The units outside limit management use row 48, with the same six-box layout.
                If Not IsDBNull(dtbDB(0).Item("限度額管理対象外単位数").ToString) Then
                    .Cells(48 + 64 * (xvi - 1), 25) = IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(48 + 64 * (xvi - 1), 30) = IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(48 + 64 * (xvi - 1), 35) = IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(48 + 64 * (xvi - 1), 40) = IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(48 + 64 * (xvi - 1), 45) = IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dtbDB(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtbDB(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(48 + 64 * (xvi - 1), 50) = Right(dtbDB(0).Item("限度額管理対象外単位数").ToString, 1)
                End If
            Next xvi

            For xvii = 1 To 2
                ' The insurance share of benefit units uses row 49, columns 25 to 50. The public
                ' share follows on the same row.
                If Not IsDBNull(dtbDB(0).Item("給付単位数保険分").ToString) Then
                    .Cells(49 + 64 * (xvii - 1), 25) = IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 6, Left(dtbDB(0).Item("給付単位数保険分").ToString, 1), "")
                    .Cells(49 + 64 * (xvii - 1), 30) = IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 5, Left(dtbDB(0).Item("給付単位数保険分").ToString, 1), ""))
                    .Cells(49 + 64 * (xvii - 1), 35) = IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 4, Left(dtbDB(0).Item("給付単位数保険分").ToString, 1), "")))
                    .Cells(49 + 64 * (xvii - 1), 40) = IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 4, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 3, Left(dtbDB(0).Item("給付単位数保険分").ToString, 1), ""))))
                    .Cells(49 + 64 * (xvii - 1), 45) = IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 4, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 3, Mid(dtbDB(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数保険分").ToString) = 2, Left(dtbDB(0).Item("給付単位数保険分").ToString, 1), "")))))
                    .Cells(49 + 64 * (xvii - 1), 50) = Right(dtbDB(0).Item("給付単位数保険分").ToString, 1)
                End If
            Next xvii


            For xviii = 1 To 2
                ' The public share of benefit units is written identically to both copies, even
                ' though the public rates and claim amounts below differ between the copies.
                If Not IsDBNull(dtbDB(0).Item("給付単位数公費分").ToString) Then
                    ' Public-share amounts use the same six-box layout as the insurance column,
                    ' thirty columns to the right (55–80 versus 25–50).
                    .Cells(49 + 64 * (xviii - 1), 55) = IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 6, Left(dtbDB(0).Item("給付単位数公費分").ToString, 1), "")
                    .Cells(49 + 64 * (xviii - 1), 60) = IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 5, Left(dtbDB(0).Item("給付単位数公費分").ToString, 1), ""))
                    .Cells(49 + 64 * (xviii - 1), 65) = IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 4, Left(dtbDB(0).Item("給付単位数公費分").ToString, 1), "")))
                    .Cells(49 + 64 * (xviii - 1), 70) = IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 4, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 3, Left(dtbDB(0).Item("給付単位数公費分").ToString, 1), ""))))
                    .Cells(49 + 64 * (xviii - 1), 75) = IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 6, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 5, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 4, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 3, Mid(dtbDB(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("給付単位数公費分").ToString) = 2, Left(dtbDB(0).Item("給付単位数公費分").ToString, 1), "")))))
                    .Cells(49 + 64 * (xviii - 1), 80) = Right(dtbDB(0).Item("給付単位数公費分").ToString, 1)
                End If
            Next xviii

            ' The unit price uses row 50, columns 25 to 40. It has no null guard, so a null field
            ' becomes an empty string and fills the first two boxes with empty text.
            For xix = 1 To 2

                ' 単位数単価 is read as two integer digits, a separator at position 3, then up to two
                ' decimals. Example: "10.72" prints 1, 0, 7, 2; "10" prints 1, 0, 0, 0; "10.7"
                ' prints 1, 0, 7, 0. A one-digit integer part would shift every box.
                .Cells(50 + 64 * (xix - 1), 25) = Left(dtbDB(0).Item("単位数単価").ToString, 1)
                .Cells(50 + 64 * (xix - 1), 30) = Mid(dtbDB(0).Item("単位数単価").ToString, 2, 1)
                ' When the value has only two characters, a numeric 0 is written in place of the
                ' first decimal, because there is no fourth character to read.
                .Cells(50 + 64 * (xix - 1), 35) = IIf(Len(dtbDB(0).Item("単位数単価").ToString) = 2, 0, Mid(dtbDB(0).Item("単位数単価").ToString, 4, 1))
                .Cells(50 + 64 * (xix - 1), 40) = IIf(Len(dtbDB(0).Item("単位数単価").ToString) = 4, 0, Right(dtbDB(0).Item("単位数単価").ToString, 1))

            Next xix

            For xx = 1 To 2

                ' 保険給付率 is held as a percentage and split as it is into three boxes. Example:
                ' 90 is printed as blank, 9, 0; 100 is printed as 1, 0, 0. The field
                ' must convert to a number, because the string is compared directly.
                .Cells(51 + 64 * (xx - 1), 25) = IIf(dtbDB(0).Item("保険給付率").ToString = 100, 1, "")
                ' "90" compared with 100 is true, so the second box gets "9". For "100" the
                ' comparison is false, so the second box gets a literal 0, and the third box takes
                ' the final "0" from the Right call below.
                .Cells(51 + 64 * (xx - 1), 30) = IIf((dtbDB(0).Item("保険給付率").ToString < 100), Left(dtbDB(0).Item("保険給付率").ToString, 1), 0)
                .Cells(51 + 64 * (xx - 1), 35) = Right(dtbDB(0).Item("保険給付率").ToString, 1)
            Next xx

            ' The rate boxes are on row 51, columns 55 to 65. This differs from the other fields:
            ' the two copies receive different source fields instead of the same value twice.
            For xxi = 1 To 2
                ' Copy 1 carries public program 1 and copy 2 carries public program 2. Everything
                ' else on the two copies is identical.
                If xxi = 1 Then
                    ' Whether the program applies is taken from the registration form's text box,
                    ' not from the query row. An empty text box leaves this copy's rate boxes
                    ' blank.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Unlike most guards in this method, this one checks the raw field rather
                        ' than its string. A null rate therefore skips all three writes and leaves
                        ' the boxes as they were in the workbook.
                        If Not IsDBNull(dtbDB(0).Item("公費1給付率")) Then
                            ' Public rates are compared with 100 without scaling, so 公費1給付率 and
                            ' 公費2給付率 are stored as whole percentages, like 保険給付率. Example: 90
                            ' prints blank, 9, 0.
                            .Cells(51 + 64 * (xxi - 1), 55) = IIf(dtbDB(0).Item("公費1給付率").ToString = 100, 1, "")
                            .Cells(51 + 64 * (xxi - 1), 60) = IIf((dtbDB(0).Item("公費1給付率").ToString < 100), Left(dtbDB(0).Item("公費1給付率").ToString, 1), 0)
                            .Cells(51 + 64 * (xxi - 1), 65) = Right(dtbDB(0).Item("公費1給付率").ToString, 1)
                        End If
                    End If
                End If
                ' Copy 2 reads the second recipient-number text box on 利用者登録 and the 公費2給付率 field,
                ' and places them in the same columns on row 115.
                If xxi = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(dtbDB(0).Item("公費2給付率")) Then
                            .Cells(51 + 64 * (xxi - 1), 55) = IIf(dtbDB(0).Item("公費2給付率").ToString = 100, 1, "")
                            .Cells(51 + 64 * (xxi - 1), 60) = IIf((dtbDB(0).Item("公費2給付率").ToString < 100), Left(dtbDB(0).Item("公費2給付率").ToString, 1), 0)
                            .Cells(51 + 64 * (xxi - 1), 65) = Right(dtbDB(0).Item("公費2給付率").ToString, 1)
                        End If
                    End If
                End If
            Next xxi

            ' The insurance claim amount uses row 52, columns 25 to 50, in the right-aligned
            ' six-box layout.
            For xxii = 1 To 2
                If Not IsDBNull(dtbDB(0).Item("保険請求額保険分").ToString) Then
                    .Cells(52 + 64 * (xxii - 1), 25) = IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 6, Left(dtbDB(0).Item("保険請求額保険分").ToString, 1), "")
                    .Cells(52 + 64 * (xxii - 1), 30) = IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 5, Left(dtbDB(0).Item("保険請求額保険分").ToString, 1), ""))
                    .Cells(52 + 64 * (xxii - 1), 35) = IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 4, Left(dtbDB(0).Item("保険請求額保険分").ToString, 1), "")))
                    .Cells(52 + 64 * (xxii - 1), 40) = IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 4, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 3, Left(dtbDB(0).Item("保険請求額保険分").ToString, 1), ""))))
                    .Cells(52 + 64 * (xxii - 1), 45) = IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 4, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 3, Mid(dtbDB(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額保険分").ToString) = 2, Left(dtbDB(0).Item("保険請求額保険分").ToString, 1), "")))))
                    .Cells(52 + 64 * (xxii - 1), 50) = Right(dtbDB(0).Item("保険請求額保険分").ToString, 1)
                End If
            Next xxii

            ' Copy 1 prints the stored 保険請求額公費分 field. Copy 2 prints a value computed from public
            ' program 2, so the two copies can show different amounts.
            For xxiii = 1 To 2
                If xxiii = 1 Then
                    If Not IsDBNull(dtbDB(0).Item("保険請求額公費分").ToString) Then
                        .Cells(52 + 64 * (xxiii - 1), 55) = IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 6, Left(dtbDB(0).Item("保険請求額公費分").ToString, 1), "")
                        .Cells(52 + 64 * (xxiii - 1), 60) = IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 5, Left(dtbDB(0).Item("保険請求額公費分").ToString, 1), ""))
                        .Cells(52 + 64 * (xxiii - 1), 65) = IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 4, Left(dtbDB(0).Item("保険請求額公費分").ToString, 1), "")))
                        .Cells(52 + 64 * (xxiii - 1), 70) = IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 4, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 3, Left(dtbDB(0).Item("保険請求額公費分").ToString, 1), ""))))
                        .Cells(52 + 64 * (xxiii - 1), 75) = IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 6, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 5, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 4, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 3, Mid(dtbDB(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("保険請求額公費分").ToString) = 2, Left(dtbDB(0).Item("保険請求額公費分").ToString, 1), "")))))
                        .Cells(52 + 64 * (xxiii - 1), 80) = Right(dtbDB(0).Item("保険請求額公費分").ToString, 1)
                    End If
                End If
                If xxiii = 2 Then
                    ' This Integer exists only inside the copy 2 branch. Assigning the computed
                    ' Double to it converts the already truncated value.
                    Dim int保険請求額公費分 As Integer
                    ' Copy 2's public claim amount is computed here instead of read from 保険請求額公費分.
                    ' The formula is public-2 units × unit price × (public-2 rate − insurance rate
                    ' as a percentage) / 100, truncated by Int, minus the public user share.
                    ' Example: 1000 units × 10.72 × (100 − 90) / 100 = 1072; with a user share of
                    ' 0 this gives 1072. Both rates are stored as percentages.
                    int保険請求額公費分 = Int(Val(dtbDB(0).Item("給付単位数公費分").ToString) * Val(dtbDB(0).Item("単位数単価").ToString) * (Val(dtbDB(0).Item("公費2給付率").ToString) - Val(dtbDB(0).Item("保険給付率").ToString)) / 100) - Val(dtbDB(0).Item("利用者負担額公費分").ToString)

                    If Not IsDBNull(int保険請求額公費分) Then
                        ' The same right-aligned six-box split, applied to the computed integer
                        ' through its string form.
                        .Cells(52 + 64 * (xxiii - 1), 55) = IIf(Len(CStr(int保険請求額公費分)) = 6, Left(int保険請求額公費分, 1), "")
                        ' Left, Mid and Right receive the Integer and work on its string form.
                        ' Example: 1072 has length 4, so columns 55 and 60 stay blank and columns
                        ' 65 to 80 receive 1, 0, 7, 2. A negative result keeps its minus sign,
                        ' which then takes up one box.
                        .Cells(52 + 64 * (xxiii - 1), 60) = IIf(Len(CStr(int保険請求額公費分)) = 6, Mid(int保険請求額公費分, 2, 1), IIf(Len(CStr(int保険請求額公費分)) = 5, Left(int保険請求額公費分, 1), ""))
                        .Cells(52 + 64 * (xxiii - 1), 65) = IIf(Len(CStr(int保険請求額公費分)) = 6, Mid(int保険請求額公費分, 3, 1), IIf(Len(CStr(int保険請求額公費分)) = 5, Mid(int保険請求額公費分, 2, 1), IIf(Len(CStr(int保険請求額公費分)) = 4, Left(int保険請求額公費分, 1), "")))
                        .Cells(52 + 64 * (xxiii - 1), 70) = IIf(Len(CStr(int保険請求額公費分)) = 6, Mid(int保険請求額公費分, 4, 1), IIf(Len(CStr(int保険請求額公費分)) = 5, Mid(int保険請求額公費分, 3, 1), IIf(Len(CStr(int保険請求額公費分)) = 4, Mid(int保険請求額公費分, 2, 1), IIf(Len(CStr(int保険請求額公費分)) = 3, Left(int保険請求額公費分, 1), ""))))
                        .Cells(52 + 64 * (xxiii - 1), 75) = IIf(Len(CStr(int保険請求額公費分)) = 6, Mid(int保険請求額公費分, 5, 1), IIf(Len(CStr(int保険請求額公費分)) = 5, Mid(int保険請求額公費分, 4, 1), IIf(Len(CStr(int保険請求額公費分)) = 4, Mid(int保険請求額公費分, 3, 1), IIf(Len(CStr(int保険請求額公費分)) = 3, Mid(int保険請求額公費分, 2, 1), IIf(Len(CStr(int保険請求額公費分)) = 2, Left(int保険請求額公費分, 1), "")))))
                        .Cells(52 + 64 * (xxiii - 1), 80) = Right(int保険請求額公費分, 1)
                    End If
                End If
            Next xxiii

            For xxiv = 1 To 2
                ' The insurance share paid by the user goes on row 53, columns 25 to 50.
                If Not IsDBNull(dtbDB(0).Item("利用者負担額保険分").ToString) Then
                    .Cells(53 + 64 * (xxiv - 1), 25) = IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 6, Left(dtbDB(0).Item("利用者負担額保険分").ToString, 1), "")
                    .Cells(53 + 64 * (xxiv - 1), 30) = IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 5, Left(dtbDB(0).Item("利用者負担額保険分").ToString, 1), ""))
                    .Cells(53 + 64 * (xxiv - 1), 35) = IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 4, Left(dtbDB(0).Item("利用者負担額保険分").ToString, 1), "")))
                    .Cells(53 + 64 * (xxiv - 1), 40) = IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 3, Left(dtbDB(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(53 + 64 * (xxiv - 1), 45) = IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 3, Mid(dtbDB(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額保険分").ToString) = 2, Left(dtbDB(0).Item("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(53 + 64 * (xxiv - 1), 50) = Right(dtbDB(0).Item("利用者負担額保険分").ToString, 1)
                End If
            Next xxiv

            For xxv = 1 To 2
                ' The public share paid by the user goes on row 53, columns 55 to 80. The same
                ' field is also subtracted in copy 2's computed claim amount above.
                If Not IsDBNull(dtbDB(0).Item("利用者負担額公費分").ToString) Then
                    .Cells(53 + 64 * (xxv - 1), 55) = IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 6, Left(dtbDB(0).Item("利用者負担額公費分").ToString, 1), "")
                    .Cells(53 + 64 * (xxv - 1), 60) = IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 5, Left(dtbDB(0).Item("利用者負担額公費分").ToString, 1), ""))
                    .Cells(53 + 64 * (xxv - 1), 65) = IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 4, Left(dtbDB(0).Item("利用者負担額公費分").ToString, 1), "")))
                    .Cells(53 + 64 * (xxv - 1), 70) = IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 3, Left(dtbDB(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(53 + 64 * (xxv - 1), 75) = IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 3, Mid(dtbDB(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtbDB(0).Item("利用者負担額公費分").ToString) = 2, Left(dtbDB(0).Item("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(53 + 64 * (xxv - 1), 80) = Right(dtbDB(0).Item("利用者負担額公費分").ToString, 1)
                End If
            Next xxv

            ' The service unit total goes on row 31, or row 95 on copy 2. It has no null guard, so
            ' a null total becomes an empty string and all six boxes are left empty.
            For xxvi = 1 To 2
                ' Six boxes three columns apart, unlike the five-column spacing used by the
                ' amounts in rows 46–53.
                .Cells(31 + 64 * (xxvi - 1), 71) = IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 6, Left(dtbDB(0).Item("サービス単位数合計").ToString, 1), "")
                .Cells(31 + 64 * (xxvi - 1), 74) = IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 6, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 5, Left(dtbDB(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + 64 * (xxvi - 1), 77) = IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 6, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 5, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 4, Left(dtbDB(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + 64 * (xxvi - 1), 80) = IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 6, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 5, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 4, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 3, Left(dtbDB(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + 64 * (xxvi - 1), 83) = IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 6, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 5, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 4, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 3, Mid(dtbDB(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("サービス単位数合計").ToString) = 2, Left(dtbDB(0).Item("サービス単位数合計").ToString, 1), "")))))
                .Cells(31 + 64 * (xxvi - 1), 86) = Right(dtbDB(0).Item("サービス単位数合計").ToString, 1)
            Next xxvi

            For xxvii = 1 To 2
                ' This field has only five boxes, so a value longer than five characters prints
                ' only its last digit.
                .Cells(31 + 64 * (xxvii - 1), 95) = IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 5, Left(dtbDB(0).Item("公費対象単位数合計").ToString, 1), "")
                ' Example: "1234" leaves column 95 blank and puts 1, 2, 3, 4 in columns 98, 101,
                ' 104 and 107.
                .Cells(31 + 64 * (xxvii - 1), 98) = IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 4, Left(dtbDB(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + 64 * (xxvii - 1), 101) = IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 3, Left(dtbDB(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + 64 * (xxvii - 1), 104) = IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 3, Mid(dtbDB(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtbDB(0).Item("公費対象単位数合計").ToString) = 2, Left(dtbDB(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + 64 * (xxvii - 1), 107) = Right(dtbDB(0).Item("公費対象単位数合計").ToString, 1)

                ' A zero total is shown as all-blank boxes rather than a single 0. This has to
                ' come after the digit writes above, which would otherwise leave "0" in the last
                ' box. The field must convert to a number for this comparison.
                If dtbDB(0).Item("公費対象単位数合計").ToString = 0 Then
                    ' Clearing all five boxes covers every representation that compares equal to
                    ' zero, including "0" and "00".
                    .Cells(31 + 64 * (xxvii - 1), 95) = ""
                    .Cells(31 + 64 * (xxvii - 1), 98) = ""
                    .Cells(31 + 64 * (xxvii - 1), 101) = ""
                    .Cells(31 + 64 * (xxvii - 1), 104) = ""
                    .Cells(31 + 64 * (xxvii - 1), 107) = ""
                End If

            Next xxvii
        End With

        'ここでエクセルファイルを保存
        xlApp.DisplayAlerts = False
        ' Version is a string such as "12.0" and is converted for the comparison. On versions
        ' below 12, nothing is saved or closed.
        If xlApp.Version >= 12 Then
            ' MyDocuments and Personal are the same special folder, so this path is exactly the
            ' one opened above. SaveAs therefore writes over the source workbook.
            Dim Path As String
            'ファイル名を付けて保存（パスを指定してもよい）
            Path = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With alerts off, an existing file of the same name in Documents is overwritten
            ' without a prompt.
            xlApp.ActiveWorkbook.SaveAs(Path)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the workbook points at the Documents file, so closing with True saves
            ' there again.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Restores prompts for any later use of this Excel instance.
        xlApp.DisplayAlerts = True

        Finally
            ' The connection is checked for Nothing because an exception before it is assigned
            ' would otherwise leave no object to close.
            If cnnDB IsNot Nothing Then cnnDB.Close()
            ' The COM objects are passed to MRComObject from the most specific one (the shape) out
            ' to the Workbooks collection. The application object is passed last, after Quit.
            MRComObject(objPic)
            MRComObject(objPics)
            MRComObject(xlSheet)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' Alerts are turned off again so that Quit closes the workbook without a save prompt.
            ' This matters when the version check skipped the save or an exception stopped the
            ' method before Close.
            xlApp.DisplayAlerts = False
            ' Quit runs before the application object is released, because releasing it first
            ' would leave nothing to call Quit on.
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub

End Module
