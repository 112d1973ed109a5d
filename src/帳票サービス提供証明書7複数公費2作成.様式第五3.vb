' Fills the first worksheet of an existing Excel workbook in the Documents folder with one row of
' the Access table 様式第五, then saves the workbook over itself. 様式第五3 chooses the row by the month
' and the 整理番号 shown on the 提供サービス_実績フォロー form. It writes the row into fixed cells of two copies
' of the same layout, stacked 61 rows apart, so every target row is a base row plus (copy − 1) ×
' 61. Amounts are split one digit per cell and aligned to the right, and zero values are shown as
' blank cells. The Finally block tells the hidden Excel instance to quit on success and on
' failure.
Partial Module 帳票サービス提供証明書7複数公費2作成

    ''' <summary>
    ''' Reads its inputs straight from open forms: the name, month and 整理番号 come from 提供サービス_実績フォロー,
    ''' and the 公費 burden-number boxes come from 利用者登録. Both forms must hold the current client's
    ''' data before this is called. On the save path it sets the 提供サービス_実績フォロー cursor back to the
    ''' default.
    ''' </summary>
    Public Sub 様式第五3()


        Dim CnAccess As OleDb.OleDbConnection
        Dim da9 As OleDb.OleDbDataAdapter
        Dim ds9 As DataTable
        ' Created before the Try, so if Excel cannot be started the Finally block does not run and
        ' nothing needs to be quit.
        Dim xlApp5 As Microsoft.Office.Interop.Excel.Application
        Dim xlBook5 As Microsoft.Office.Interop.Excel.Workbook
        ' The Workbooks collection of the hidden instance; the certificate workbook is opened
        ' through it.
        Dim Books5 As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the workbook to fill; it is the same path that SaveBook5 gets later.
        Dim NewBook5 As String
        ' Excel's version string turned into a number, used to decide whether the workbook is
        ' saved.
        Dim xlApp_Ver5 As Double

        Dim xlSht4 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlShts4 As Microsoft.Office.Interop.Excel.Sheets

        ' Copy index for the first loop: 1 selects the upper copy (rows 35–40), 2 the lower one
        ' (rows 96–101).
        Dim iA As Integer
        ' Copy index for the detail-line loop: 1 selects rows 53–56, 2 selects rows 114–117.
        Dim iB As Integer
        Dim SaveBook5 As String

        'Excelの起動
        xlApp5 = New Microsoft.Office.Interop.Excel.Application
        ' Everything after Excel starts runs inside this Try. A missing workbook, a database error
        ' or a query that returns no row still reaches the Finally block, which quits Excel
        ' without saving.
        Try
        '複数のブック操作の準備
        Books5 = xlApp5.Workbooks
        'ブックを開く
        NewBook5 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook to fill must already exist in Documents, under a name built from the client's
        ' name and the month as they appear on the form. The third argument, False, opens it
        ' writable, not read-only.
        xlBook5 = Books5.Open(NewBook5, , False)

        ' Only the first sheet, in tab order, is used; every write below goes to it.
        xlShts4 = xlBook5.Worksheets
        ' Item(1) gives the leftmost worksheet of the opened book.
        xlSht4 = xlShts4.Item(1)

        'Excelを非表示にする
        xlApp5.Visible = False

        xlApp5.Visible = False

        ' The Jet 4.0 OLE DB provider opens the .mdb file at a fixed path. This provider is
        ' available only to 32-bit processes.
        CnAccess = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        CnAccess.Open()

        'ADO.NETデータアダプタ作成
        da9 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), CnAccess)
        ' OleDb parameters are matched by position, not by name, so this value fills the single ?
        ' in the query. The 整理番号 is pasted into the SQL through Val, which reads leading digits
        ' and gives 0 for text without any. For example, "12" becomes 12.
        da9.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' All matching rows are loaded, but only the first one, ds9(0), is read. If no row
        ' matches, the first ds9(0) access throws and control goes to Finally.
        ds9 = New DataTable
        da9.Fill(ds9)

        ' A second name for the same worksheet object as xlSht4; writes through either name change
        ' the same sheet.
        Dim xlSht5 As Microsoft.Office.Interop.Excel.Worksheet = xlSht4
        ' Two passes fill the same fields in both copies. The offset (iA − 1) × 61 is 0 on the
        ' first pass and 61 on the second, so row 35 becomes 96 and row 40 becomes 101.
        For iA = 1 To 2 Step 1

            ' The 公費1 counts and units are written only when 利用者登録 has a first burden number. The
            ' check at 57 also limits them to the upper copy.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                If iA = 1 Then
                    ' Fields 公費回数11–15 go to rows 35–39 in column 80. IIf evaluates both branches,
                    ' but ToString on a DBNull gives empty text, so a null field does not throw
                    ' and writes "".
                    xlSht5.Cells(35 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数11")), "", ds9(0)("公費回数11").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数12")), "", ds9(0)("公費回数12").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数13")), "", ds9(0)("公費回数13").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数14")), "", ds9(0)("公費回数14").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数15")), "", ds9(0)("公費回数15").ToString)

                    ' A count of 0 is written first and then blanked here, so a zero shows as an
                    ' empty box rather than "0". These checks have to stay after the writes above.
                    ' The comparison is made on the field text, "0"; a null field is empty text
                    ' and its box stays blank.
                    If ds9(0)("公費回数11").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数12").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数13").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数14").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数15").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 80) = ""

                    ' The matching unit amounts, 公費分単位数11–15, go to column 86 on the same five
                    ' rows as the counts.
                    xlSht5.Cells(35 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数11")), "", ds9(0)("公費分単位数11").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数12")), "", ds9(0)("公費分単位数12").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数13")), "", ds9(0)("公費分単位数13").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数14")), "", ds9(0)("公費分単位数14").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数15")), "", ds9(0)("公費分単位数15").ToString)

                    ' The zero rule applies to units as well. For example, 公費分単位数12 = 0 leaves row
                    ' 36, column 86 empty, while 250 stays as "250".
                    If ds9(0)("公費分単位数11").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数12").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数13").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数14").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数15").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 86) = ""
                End If
            End If

            ' The 公費2 values go only to the lower copy, and only when the second burden number is
            ' filled in. When that box is empty, rows 96–100 in columns 80 and 86 keep whatever
            ' the workbook already held.
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                If iA = 2 Then
                    ' On this pass iA = 2, so 公費回数21–25 go to rows 96–100 (35 + 61 through 39 +
                    ' 61), column 80.
                    xlSht5.Cells(35 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数21")), "", ds9(0)("公費回数21").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数22")), "", ds9(0)("公費回数22").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数23")), "", ds9(0)("公費回数23").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数24")), "", ds9(0)("公費回数24").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数25")), "", ds9(0)("公費回数25").ToString)

                    ' Zero blanking for the second funder's counts. It runs after the writes at
                    ' 90–94 so it can overwrite them.
                    If ds9(0)("公費回数21").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数22").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数23").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数24").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数25").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 80) = ""

                    ' 公費分単位数21–25 go to rows 96–100, column 86, beside the counts above.
                    xlSht5.Cells(35 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数21")), "", ds9(0)("公費分単位数21").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数22")), "", ds9(0)("公費分単位数22").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数23")), "", ds9(0)("公費分単位数23").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数24")), "", ds9(0)("公費分単位数24").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数25")), "", ds9(0)("公費分単位数25").ToString)

                    ' A unit value whose text is "0" clears its cell in the lower copy, as in the
                    ' upper one.
                    If ds9(0)("公費分単位数21").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数22").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数23").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数24").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数25").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 86) = ""
                End If
            End If

            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                If iA = 3 Then
                    xlSht5.Cells(35 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数31")), "", ds9(0)("公費回数31").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数32")), "", ds9(0)("公費回数32").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数33")), "", ds9(0)("公費回数33").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数34")), "", ds9(0)("公費回数34").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 80) = IIf(IsDBNull(ds9(0)("公費回数35")), "", ds9(0)("公費回数34").ToString)

                    If ds9(0)("公費回数31").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数32").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数33").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数34").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 80) = ""
                    If ds9(0)("公費回数35").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 80) = ""

                    xlSht5.Cells(35 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数31")), "", ds9(0)("公費分単位数31").ToString)
                    xlSht5.Cells(36 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数32")), "", ds9(0)("公費分単位数32").ToString)
                    xlSht5.Cells(37 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数33")), "", ds9(0)("公費分単位数33").ToString)
                    xlSht5.Cells(38 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数34")), "", ds9(0)("公費分単位数34").ToString)
                    xlSht5.Cells(39 + ((iA - 1) * 61), 86) = IIf(IsDBNull(ds9(0)("公費分単位数35")), "", ds9(0)("公費分単位数35").ToString)

                    If ds9(0)("公費分単位数31").ToString = "0" Then xlSht5.Cells(35 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数32").ToString = "0" Then xlSht5.Cells(36 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数33").ToString = "0" Then xlSht5.Cells(37 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数34").ToString = "0" Then xlSht5.Cells(38 + ((iA - 1) * 61), 86) = ""
                    If ds9(0)("公費分単位数35").ToString = "0" Then xlSht5.Cells(39 + ((iA - 1) * 61), 86) = ""
                End If
            End If

            ' The remarks 摘要1–5 go to column 102 on both passes. Each copy gets the same five
            ' lines, whatever the 公費 boxes contain. The value written is the field's text, so a
            ' null field writes "".
            xlSht5.Cells(35 + ((iA - 1) * 61), 102) = IIf(IsDBNull(ds9(0)("摘要1").ToString), "", ds9(0)("摘要1").ToString)
            xlSht5.Cells(36 + ((iA - 1) * 61), 102) = IIf(IsDBNull(ds9(0)("摘要2").ToString), "", ds9(0)("摘要2").ToString)
            xlSht5.Cells(37 + ((iA - 1) * 61), 102) = IIf(IsDBNull(ds9(0)("摘要3").ToString), "", ds9(0)("摘要3").ToString)
            xlSht5.Cells(38 + ((iA - 1) * 61), 102) = IIf(IsDBNull(ds9(0)("摘要4").ToString), "", ds9(0)("摘要4").ToString)
            xlSht5.Cells(39 + ((iA - 1) * 61), 102) = IIf(IsDBNull(ds9(0)("摘要5").ToString), "", ds9(0)("摘要5").ToString)

            ' Totals sit one row below the five detail rows: row 40 in the upper copy and row 101
            ' in the lower one. The insurance-side total goes to column 62.
            If Not IsDBNull(ds9(0)("保険分単位数合計").ToString) Then
                xlSht5.Cells(40 + ((iA - 1) * 61), 62) = ds9(0)("保険分単位数合計").ToString
            End If

            ' The public-expense unit total goes to column 86, the column of the per-funder units
            ' above it, so it appears under them in each copy.
            If Not IsDBNull(ds9(0)("公費分単位数合計").ToString) Then
                xlSht5.Cells(40 + ((iA - 1) * 61), 86) = ds9(0)("公費分単位数合計").ToString
            End If
        Next iA

        ' Fills four item lines per copy, rows 53–56 and 114–117. Each line is read from the same
        ' numbered fields (…1 to …4) on both passes, so the two copies hold identical values.
        For iB = 1 To 2 Step 1

            ' The content text is written as a label, not one character per cell, into column 6.
            If Not IsDBNull(ds9(0)("サービス内容1").ToString) Then
                ' Pattern rule: text of 5 or more characters that ends in 食費 prints as "食費".
                ' Otherwise, text that ends in 室 prints as "居住費", and anything else prints
                ' unchanged. For example, "朝食費" has only 3 characters and does not end in 室, so it
                ' prints as is.
                xlSht5.Cells(53 + ((iB - 1) * 61), 6) = IIf(Len(ds9(0)("サービス内容1").ToString) >= 5 And ((ds9(0)("サービス内容1").ToString) Like "*食費"), "食費", IIf(((ds9(0)("サービス内容1").ToString) Like "*室"), "居住費", (ds9(0)("サービス内容1").ToString)))
            End If
            If Not IsDBNull(ds9(0)("サービス内容2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 6) = IIf(Len(ds9(0)("サービス内容2").ToString) >= 5 And ((ds9(0)("サービス内容2").ToString) Like "*食費"), "食費", IIf(((ds9(0)("サービス内容2").ToString) Like "*室"), "居住費", (ds9(0)("サービス内容2").ToString)))
            End If
            If Not IsDBNull(ds9(0)("サービス内容3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 6) = IIf(Len(ds9(0)("サービス内容3").ToString) >= 5 And ((ds9(0)("サービス内容3").ToString) Like "*食費"), "食費", IIf(((ds9(0)("サービス内容3").ToString) Like "*室"), "居住費", (ds9(0)("サービス内容3").ToString)))
            End If
            If Not IsDBNull(ds9(0)("サービス内容4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 6) = IIf(Len(ds9(0)("サービス内容4").ToString) >= 5 And ((ds9(0)("サービス内容4").ToString) Like "*食費"), "食費", IIf(((ds9(0)("サービス内容4").ToString) Like "*室"), "居住費", (ds9(0)("サービス内容4").ToString)))
            End If
            ' Service codes are spread one character per cell across columns 25, 28, 31, 34, 37
            ' and 40, three columns apart.
            If Not IsDBNull(ds9(0)("サービスコード1").ToString) Then
                ' This layout assumes six characters: "123456" puts 1 through 6 into the six
                ' cells. A shorter code leaves the middle cells empty, because Mid past the end
                ' returns "", and repeats its last character in column 40.
                xlSht5.Cells(53 + ((iB - 1) * 61), 25) = Microsoft.VisualBasic.Left(ds9(0)("サービスコード1").ToString, 1)
                xlSht5.Cells(53 + ((iB - 1) * 61), 28) = Mid(ds9(0)("サービスコード1").ToString, 2, 1)
                xlSht5.Cells(53 + ((iB - 1) * 61), 31) = Mid(ds9(0)("サービスコード1").ToString, 3, 1)
                xlSht5.Cells(53 + ((iB - 1) * 61), 34) = Mid(ds9(0)("サービスコード1").ToString, 4, 1)
                xlSht5.Cells(53 + ((iB - 1) * 61), 37) = Mid(ds9(0)("サービスコード1").ToString, 5, 1)
                xlSht5.Cells(53 + ((iB - 1) * 61), 40) = Microsoft.VisualBasic.Right(ds9(0)("サービスコード1").ToString, 1)
            End If
            If Not IsDBNull(ds9(0)("サービスコード2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 25) = Microsoft.VisualBasic.Left(ds9(0)("サービスコード2").ToString, 1)
                xlSht5.Cells(54 + ((iB - 1) * 61), 28) = Mid(ds9(0)("サービスコード2").ToString, 2, 1)
                xlSht5.Cells(54 + ((iB - 1) * 61), 31) = Mid(ds9(0)("サービスコード2").ToString, 3, 1)
                xlSht5.Cells(54 + ((iB - 1) * 61), 34) = Mid(ds9(0)("サービスコード2").ToString, 4, 1)
                xlSht5.Cells(54 + ((iB - 1) * 61), 37) = Mid(ds9(0)("サービスコード2").ToString, 5, 1)
                xlSht5.Cells(54 + ((iB - 1) * 61), 40) = Microsoft.VisualBasic.Right(ds9(0)("サービスコード2").ToString, 1)
            End If
            If Not IsDBNull(ds9(0)("サービスコード3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 25) = Microsoft.VisualBasic.Left(ds9(0)("サービスコード3").ToString, 1)
                xlSht5.Cells(55 + ((iB - 1) * 61), 28) = Mid(ds9(0)("サービスコード3").ToString, 2, 1)
                xlSht5.Cells(55 + ((iB - 1) * 61), 31) = Mid(ds9(0)("サービスコード3").ToString, 3, 1)
                xlSht5.Cells(55 + ((iB - 1) * 61), 34) = Mid(ds9(0)("サービスコード3").ToString, 4, 1)
                xlSht5.Cells(55 + ((iB - 1) * 61), 37) = Mid(ds9(0)("サービスコード3").ToString, 5, 1)
                xlSht5.Cells(55 + ((iB - 1) * 61), 40) = Microsoft.VisualBasic.Right(ds9(0)("サービスコード3").ToString, 1)
            End If
            If Not IsDBNull(ds9(0)("サービスコード4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 25) = Microsoft.VisualBasic.Left(ds9(0)("サービスコード4").ToString, 1)
                xlSht5.Cells(56 + ((iB - 1) * 61), 28) = Mid(ds9(0)("サービスコード4").ToString, 2, 1)
                xlSht5.Cells(56 + ((iB - 1) * 61), 31) = Mid(ds9(0)("サービスコード4").ToString, 3, 1)
                xlSht5.Cells(56 + ((iB - 1) * 61), 34) = Mid(ds9(0)("サービスコード4").ToString, 4, 1)
                xlSht5.Cells(56 + ((iB - 1) * 61), 37) = Mid(ds9(0)("サービスコード4").ToString, 5, 1)
                xlSht5.Cells(56 + ((iB - 1) * 61), 40) = Microsoft.VisualBasic.Right(ds9(0)("サービスコード4").ToString, 1)
            End If

            ' The unit price is aligned to the right across four cells, columns 43, 46, 49 and 52.
            ' The number of leading blank cells depends on the text length.
            If Not IsDBNull(ds9(0)("費用単価1").ToString) Then
                ' Only a 4-digit price fills column 43. For example, "392" has length 3, so this
                ' cell gets "".
                xlSht5.Cells(53 + ((iB - 1) * 61), 43) = IIf(Len(ds9(0)("費用単価1").ToString) = 4, Left(ds9(0)("費用単価1").ToString, 1), "")
                ' A 4-digit price puts its second digit here, and a 3-digit price its first. For
                ' "392" this cell gets "3".
                xlSht5.Cells(53 + ((iB - 1) * 61), 46) = IIf(Len(ds9(0)("費用単価1").ToString) = 4, Mid(ds9(0)("費用単価1").ToString, 2, 1), IIf(Len(ds9(0)("費用単価1").ToString) = 3, Left(ds9(0)("費用単価1").ToString, 1), ""))
                ' For "392" this cell gets "9", the second digit. A 2-digit price puts its first
                ' digit here, and a 1-digit price leaves it blank.
                xlSht5.Cells(53 + ((iB - 1) * 61), 49) = IIf(Len(ds9(0)("費用単価1").ToString) = 4, Mid(ds9(0)("費用単価1").ToString, 3, 1), IIf(Len(ds9(0)("費用単価1").ToString) = 3, Mid(ds9(0)("費用単価1").ToString, 2, 1), IIf(Len(ds9(0)("費用単価1").ToString) = 2, Left(ds9(0)("費用単価1").ToString, 1), "")))
                ' The last cell always holds the final digit unless the value equals 0. So "392"
                ' ends with "2", and a zero price leaves all four cells blank.
                xlSht5.Cells(53 + ((iB - 1) * 61), 52) = IIf(ds9(0)("費用単価1").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用単価1").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用単価2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 43) = IIf(Len(ds9(0)("費用単価2").ToString) = 4, Left(ds9(0)("費用単価2").ToString, 1), "")
                xlSht5.Cells(54 + ((iB - 1) * 61), 46) = IIf(Len(ds9(0)("費用単価2").ToString) = 4, Mid(ds9(0)("費用単価2").ToString, 2, 1), IIf(Len(ds9(0)("費用単価2").ToString) = 3, Left(ds9(0)("費用単価2").ToString, 1), ""))
                xlSht5.Cells(54 + ((iB - 1) * 61), 49) = IIf(Len(ds9(0)("費用単価2").ToString) = 4, Mid(ds9(0)("費用単価2").ToString, 3, 1), IIf(Len(ds9(0)("費用単価2").ToString) = 3, Mid(ds9(0)("費用単価2").ToString, 2, 1), IIf(Len(ds9(0)("費用単価2").ToString) = 2, Left(ds9(0)("費用単価2").ToString, 1), "")))
                xlSht5.Cells(54 + ((iB - 1) * 61), 52) = IIf(ds9(0)("費用単価2").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用単価2").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用単価3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 43) = IIf(Len(ds9(0)("費用単価3").ToString) = 4, Left(ds9(0)("費用単価3").ToString, 1), "")
                xlSht5.Cells(55 + ((iB - 1) * 61), 46) = IIf(Len(ds9(0)("費用単価3").ToString) = 4, Mid(ds9(0)("費用単価3").ToString, 2, 1), IIf(Len(ds9(0)("費用単価3").ToString) = 3, Left(ds9(0)("費用単価3").ToString, 1), ""))
                xlSht5.Cells(55 + ((iB - 1) * 61), 49) = IIf(Len(ds9(0)("費用単価3").ToString) = 4, Mid(ds9(0)("費用単価3").ToString, 3, 1), IIf(Len(ds9(0)("費用単価3").ToString) = 3, Mid(ds9(0)("費用単価3").ToString, 2, 1), IIf(Len(ds9(0)("費用単価3").ToString) = 2, Left(ds9(0)("費用単価3").ToString, 1), "")))
                xlSht5.Cells(55 + ((iB - 1) * 61), 52) = IIf(ds9(0)("費用単価3").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用単価3").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用単価4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 43) = IIf(Len(ds9(0)("費用単価4").ToString) = 4, Left(ds9(0)("費用単価4").ToString, 1), "")
                xlSht5.Cells(56 + ((iB - 1) * 61), 46) = IIf(Len(ds9(0)("費用単価4").ToString) = 4, Mid(ds9(0)("費用単価4").ToString, 2, 1), IIf(Len(ds9(0)("費用単価4").ToString) = 3, Left(ds9(0)("費用単価4").ToString, 1), ""))
                xlSht5.Cells(56 + ((iB - 1) * 61), 49) = IIf(Len(ds9(0)("費用単価4").ToString) = 4, Mid(ds9(0)("費用単価4").ToString, 3, 1), IIf(Len(ds9(0)("費用単価4").ToString) = 3, Mid(ds9(0)("費用単価4").ToString, 2, 1), IIf(Len(ds9(0)("費用単価4").ToString) = 2, Left(ds9(0)("費用単価4").ToString, 1), "")))
                xlSht5.Cells(56 + ((iB - 1) * 61), 52) = IIf(ds9(0)("費用単価4").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用単価4").ToString, 1))
            End If

            ' The burden limit uses the same four-cell, right-aligned layout as the unit price, in
            ' columns 55, 58, 61 and 64. For example, "1310" fills all four cells.
            If Not IsDBNull(ds9(0)("負担限度額1").ToString) Then
                xlSht5.Cells(53 + ((iB - 1) * 61), 55) = IIf(Len(ds9(0)("負担限度額1").ToString) = 4, Left(ds9(0)("負担限度額1").ToString, 1), "")
                xlSht5.Cells(53 + ((iB - 1) * 61), 58) = IIf(Len(ds9(0)("負担限度額1").ToString) = 4, Mid(ds9(0)("負担限度額1").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額1").ToString) = 3, Left(ds9(0)("負担限度額1").ToString, 1), ""))
                xlSht5.Cells(53 + ((iB - 1) * 61), 61) = IIf(Len(ds9(0)("負担限度額1").ToString) = 4, Mid(ds9(0)("負担限度額1").ToString, 3, 1), IIf(Len(ds9(0)("負担限度額1").ToString) = 3, Mid(ds9(0)("負担限度額1").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額1").ToString) = 2, Left(ds9(0)("負担限度額1").ToString, 1), "")))
                xlSht5.Cells(53 + ((iB - 1) * 61), 64) = IIf(ds9(0)("負担限度額1").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("負担限度額1").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("負担限度額2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 55) = IIf(Len(ds9(0)("負担限度額2").ToString) = 4, Left(ds9(0)("負担限度額2").ToString, 1), "")
                xlSht5.Cells(54 + ((iB - 1) * 61), 58) = IIf(Len(ds9(0)("負担限度額2").ToString) = 4, Mid(ds9(0)("負担限度額2").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額2").ToString) = 3, Left(ds9(0)("負担限度額2").ToString, 1), ""))
                xlSht5.Cells(54 + ((iB - 1) * 61), 61) = IIf(Len(ds9(0)("負担限度額2").ToString) = 4, Mid(ds9(0)("負担限度額2").ToString, 3, 1), IIf(Len(ds9(0)("負担限度額2").ToString) = 3, Mid(ds9(0)("負担限度額2").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額2").ToString) = 2, Left(ds9(0)("負担限度額2").ToString, 1), "")))
                xlSht5.Cells(54 + ((iB - 1) * 61), 64) = IIf(ds9(0)("負担限度額2").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("負担限度額2").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("負担限度額3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 55) = IIf(Len(ds9(0)("負担限度額3").ToString) = 4, Left(ds9(0)("負担限度額3").ToString, 1), "")
                xlSht5.Cells(55 + ((iB - 1) * 61), 58) = IIf(Len(ds9(0)("負担限度額3").ToString) = 4, Mid(ds9(0)("負担限度額3").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額3").ToString) = 3, Left(ds9(0)("負担限度額3").ToString, 1), ""))
                xlSht5.Cells(55 + ((iB - 1) * 61), 61) = IIf(Len(ds9(0)("負担限度額3").ToString) = 4, Mid(ds9(0)("負担限度額3").ToString, 3, 1), IIf(Len(ds9(0)("負担限度額3").ToString) = 3, Mid(ds9(0)("負担限度額3").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額3").ToString) = 2, Left(ds9(0)("負担限度額3").ToString, 1), "")))
                xlSht5.Cells(55 + ((iB - 1) * 61), 64) = IIf(ds9(0)("負担限度額3").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("負担限度額3").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("負担限度額4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 55) = IIf(Len(ds9(0)("負担限度額4").ToString) = 4, Left(ds9(0)("負担限度額4").ToString, 1), "")
                xlSht5.Cells(56 + ((iB - 1) * 61), 58) = IIf(Len(ds9(0)("負担限度額4").ToString) = 4, Mid(ds9(0)("負担限度額4").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額4").ToString) = 3, Left(ds9(0)("負担限度額4").ToString, 1), ""))
                xlSht5.Cells(56 + ((iB - 1) * 61), 61) = IIf(Len(ds9(0)("負担限度額4").ToString) = 4, Mid(ds9(0)("負担限度額4").ToString, 3, 1), IIf(Len(ds9(0)("負担限度額4").ToString) = 3, Mid(ds9(0)("負担限度額4").ToString, 2, 1), IIf(Len(ds9(0)("負担限度額4").ToString) = 2, Left(ds9(0)("負担限度額4").ToString, 1), "")))
                xlSht5.Cells(56 + ((iB - 1) * 61), 64) = IIf(ds9(0)("負担限度額4").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("負担限度額4").ToString, 1))
            End If

            ' The day count has two cells, columns 67 and 70.
            If Not IsDBNull(ds9(0)("日数1").ToString) Then
                ' Only a 2-digit count fills the tens cell. For example, "15" gives "1" here and
                ' "5" at column 70, and "7" gives "" here.
                xlSht5.Cells(53 + ((iB - 1) * 61), 67) = IIf(Len(ds9(0)("日数1").ToString) = 2, Left(ds9(0)("日数1").ToString, 1), "")
                ' A count of 0 leaves the ones cell empty, so with 257 both day cells are blank.
                xlSht5.Cells(53 + ((iB - 1) * 61), 70) = IIf(ds9(0)("日数1").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("日数1").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("日数2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 67) = IIf(Len(ds9(0)("日数2").ToString) = 2, Left(ds9(0)("日数2").ToString, 1), "")
                xlSht5.Cells(54 + ((iB - 1) * 61), 70) = IIf(ds9(0)("日数2").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("日数2").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("日数3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 67) = IIf(Len(ds9(0)("日数3").ToString) = 2, Left(ds9(0)("日数3").ToString, 1), "")
                xlSht5.Cells(55 + ((iB - 1) * 61), 70) = IIf(ds9(0)("日数3").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("日数3").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("日数4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 67) = IIf(Len(ds9(0)("日数4").ToString) = 2, Left(ds9(0)("日数4").ToString, 1), "")
                xlSht5.Cells(56 + ((iB - 1) * 61), 70) = IIf(ds9(0)("日数4").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("日数4").ToString, 1))
            End If

            ' The cost amount is spread right-aligned over six cells, columns 73 to 88 in steps of
            ' 3. Text longer than six characters matches no length branch, so only the last digit
            ' is written, in column 88.
            If Not IsDBNull(ds9(0)("費用額1").ToString) Then
                ' Only a 6-digit amount fills the leftmost cell. For example, "12345" gives ""
                ' here, then 1, 2, 3, 4 and 5 in columns 76 to 88.
                xlSht5.Cells(53 + ((iB - 1) * 61), 73) = IIf(Len(ds9(0)("費用額1").ToString) = 6, Left(ds9(0)("費用額1").ToString, 1), "")
                xlSht5.Cells(53 + ((iB - 1) * 61), 76) = IIf(Len(ds9(0)("費用額1").ToString) = 6, Mid(ds9(0)("費用額1").ToString, 2, 1), IIf(Len(ds9(0)("費用額1").ToString) = 5, Left(ds9(0)("費用額1").ToString, 1), ""))
                xlSht5.Cells(53 + ((iB - 1) * 61), 79) = IIf(Len(ds9(0)("費用額1").ToString) = 6, Mid(ds9(0)("費用額1").ToString, 3, 1), IIf(Len(ds9(0)("費用額1").ToString) = 5, Mid(ds9(0)("費用額1").ToString, 2, 1), IIf(Len(ds9(0)("費用額1").ToString) = 4, Left(ds9(0)("費用額1").ToString, 1), "")))
                ' The nested IIf picks the character by length. It is the fourth digit of 6
                ' digits, the third of 5, the second of 4, the first of 3, and blank for fewer.
                xlSht5.Cells(53 + ((iB - 1) * 61), 82) = IIf(Len(ds9(0)("費用額1").ToString) = 6, Mid(ds9(0)("費用額1").ToString, 4, 1), IIf(Len(ds9(0)("費用額1").ToString) = 5, Mid(ds9(0)("費用額1").ToString, 3, 1), IIf(Len(ds9(0)("費用額1").ToString) = 4, Mid(ds9(0)("費用額1").ToString, 2, 1), IIf(Len(ds9(0)("費用額1").ToString) = 3, Left(ds9(0)("費用額1").ToString, 1), ""))))
                xlSht5.Cells(53 + ((iB - 1) * 61), 85) = IIf(Len(ds9(0)("費用額1").ToString) = 6, Mid(ds9(0)("費用額1").ToString, 5, 1), IIf(Len(ds9(0)("費用額1").ToString) = 5, Mid(ds9(0)("費用額1").ToString, 4, 1), IIf(Len(ds9(0)("費用額1").ToString) = 4, Mid(ds9(0)("費用額1").ToString, 3, 1), IIf(Len(ds9(0)("費用額1").ToString) = 3, Mid(ds9(0)("費用額1").ToString, 2, 1), IIf(Len(ds9(0)("費用額1").ToString) = 2, Left(ds9(0)("費用額1").ToString, 1), "")))))
                ' Column 88 always gets the final digit unless the amount equals 0.
                xlSht5.Cells(53 + ((iB - 1) * 61), 88) = IIf(ds9(0)("費用額1").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用額1").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用額2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 73) = IIf(Len(ds9(0)("費用額2").ToString) = 6, Left(ds9(0)("費用額2").ToString, 1), "")
                xlSht5.Cells(54 + ((iB - 1) * 61), 76) = IIf(Len(ds9(0)("費用額2").ToString) = 6, Mid(ds9(0)("費用額2").ToString, 2, 1), IIf(Len(ds9(0)("費用額2").ToString) = 5, Left(ds9(0)("費用額2").ToString, 1), ""))
                xlSht5.Cells(54 + ((iB - 1) * 61), 79) = IIf(Len(ds9(0)("費用額2").ToString) = 6, Mid(ds9(0)("費用額2").ToString, 3, 1), IIf(Len(ds9(0)("費用額2").ToString) = 5, Mid(ds9(0)("費用額2").ToString, 2, 1), IIf(Len(ds9(0)("費用額2").ToString) = 4, Left(ds9(0)("費用額2").ToString, 1), "")))
                xlSht5.Cells(54 + ((iB - 1) * 61), 82) = IIf(Len(ds9(0)("費用額2").ToString) = 6, Mid(ds9(0)("費用額2").ToString, 4, 1), IIf(Len(ds9(0)("費用額2").ToString) = 5, Mid(ds9(0)("費用額2").ToString, 3, 1), IIf(Len(ds9(0)("費用額2").ToString) = 4, Mid(ds9(0)("費用額2").ToString, 2, 1), IIf(Len(ds9(0)("費用額2").ToString) = 3, Left(ds9(0)("費用額2").ToString, 1), ""))))
                xlSht5.Cells(54 + ((iB - 1) * 61), 85) = IIf(Len(ds9(0)("費用額2").ToString) = 6, Mid(ds9(0)("費用額2").ToString, 5, 1), IIf(Len(ds9(0)("費用額2").ToString) = 5, Mid(ds9(0)("費用額2").ToString, 4, 1), IIf(Len(ds9(0)("費用額2").ToString) = 4, Mid(ds9(0)("費用額2").ToString, 3, 1), IIf(Len(ds9(0)("費用額2").ToString) = 3, Mid(ds9(0)("費用額2").ToString, 2, 1), IIf(Len(ds9(0)("費用額2").ToString) = 2, Left(ds9(0)("費用額2").ToString, 1), "")))))
                xlSht5.Cells(54 + ((iB - 1) * 61), 88) = IIf(ds9(0)("費用額2").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用額2").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用額3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 73) = IIf(Len(ds9(0)("費用額3").ToString) = 6, Left(ds9(0)("費用額3").ToString, 1), "")
                xlSht5.Cells(55 + ((iB - 1) * 61), 76) = IIf(Len(ds9(0)("費用額3").ToString) = 6, Mid(ds9(0)("費用額3").ToString, 2, 1), IIf(Len(ds9(0)("費用額3").ToString) = 5, Left(ds9(0)("費用額3").ToString, 1), ""))
                xlSht5.Cells(55 + ((iB - 1) * 61), 79) = IIf(Len(ds9(0)("費用額3").ToString) = 6, Mid(ds9(0)("費用額3").ToString, 3, 1), IIf(Len(ds9(0)("費用額3").ToString) = 5, Mid(ds9(0)("費用額3").ToString, 2, 1), IIf(Len(ds9(0)("費用額3").ToString) = 4, Left(ds9(0)("費用額3").ToString, 1), "")))
                xlSht5.Cells(55 + ((iB - 1) * 61), 82) = IIf(Len(ds9(0)("費用額3").ToString) = 6, Mid(ds9(0)("費用額3").ToString, 4, 1), IIf(Len(ds9(0)("費用額3").ToString) = 5, Mid(ds9(0)("費用額3").ToString, 3, 1), IIf(Len(ds9(0)("費用額3").ToString) = 4, Mid(ds9(0)("費用額3").ToString, 2, 1), IIf(Len(ds9(0)("費用額3").ToString) = 3, Left(ds9(0)("費用額3").ToString, 1), ""))))
                xlSht5.Cells(55 + ((iB - 1) * 61), 85) = IIf(Len(ds9(0)("費用額3").ToString) = 6, Mid(ds9(0)("費用額3").ToString, 5, 1), IIf(Len(ds9(0)("費用額3").ToString) = 5, Mid(ds9(0)("費用額3").ToString, 4, 1), IIf(Len(ds9(0)("費用額3").ToString) = 4, Mid(ds9(0)("費用額3").ToString, 3, 1), IIf(Len(ds9(0)("費用額3").ToString) = 3, Mid(ds9(0)("費用額3").ToString, 2, 1), IIf(Len(ds9(0)("費用額3").ToString) = 2, Left(ds9(0)("費用額3").ToString, 1), "")))))
                xlSht5.Cells(55 + ((iB - 1) * 61), 88) = IIf(ds9(0)("費用額3").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用額3").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("費用額4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 73) = IIf(Len(ds9(0)("費用額4").ToString) = 6, Left(ds9(0)("費用額4").ToString, 1), "")
                xlSht5.Cells(56 + ((iB - 1) * 61), 76) = IIf(Len(ds9(0)("費用額4").ToString) = 6, Mid(ds9(0)("費用額4").ToString, 2, 1), IIf(Len(ds9(0)("費用額4").ToString) = 5, Left(ds9(0)("費用額4").ToString, 1), ""))
                xlSht5.Cells(56 + ((iB - 1) * 61), 79) = IIf(Len(ds9(0)("費用額4").ToString) = 6, Mid(ds9(0)("費用額4").ToString, 3, 1), IIf(Len(ds9(0)("費用額4").ToString) = 5, Mid(ds9(0)("費用額4").ToString, 2, 1), IIf(Len(ds9(0)("費用額4").ToString) = 4, Left(ds9(0)("費用額4").ToString, 1), "")))
                xlSht5.Cells(56 + ((iB - 1) * 61), 82) = IIf(Len(ds9(0)("費用額4").ToString) = 6, Mid(ds9(0)("費用額4").ToString, 4, 1), IIf(Len(ds9(0)("費用額4").ToString) = 5, Mid(ds9(0)("費用額4").ToString, 3, 1), IIf(Len(ds9(0)("費用額4").ToString) = 4, Mid(ds9(0)("費用額4").ToString, 2, 1), IIf(Len(ds9(0)("費用額4").ToString) = 3, Left(ds9(0)("費用額4").ToString, 1), ""))))
                xlSht5.Cells(56 + ((iB - 1) * 61), 85) = IIf(Len(ds9(0)("費用額4").ToString) = 6, Mid(ds9(0)("費用額4").ToString, 5, 1), IIf(Len(ds9(0)("費用額4").ToString) = 5, Mid(ds9(0)("費用額4").ToString, 4, 1), IIf(Len(ds9(0)("費用額4").ToString) = 4, Mid(ds9(0)("費用額4").ToString, 3, 1), IIf(Len(ds9(0)("費用額4").ToString) = 3, Mid(ds9(0)("費用額4").ToString, 2, 1), IIf(Len(ds9(0)("費用額4").ToString) = 2, Left(ds9(0)("費用額4").ToString, 1), "")))))
                xlSht5.Cells(56 + ((iB - 1) * 61), 88) = IIf(ds9(0)("費用額4").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("費用額4").ToString, 1))
            End If

            ' This runs after the digit writes above. When an amount's text begins with "0", as
            ' the text "0" does, all six cells of that line are cleared and override what was just
            ' written.
            If (Left((ds9(0)("費用額1").ToString), 1)) = 0 Then
                xlSht5.Cells(53 + ((iB - 1) * 61), 73) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 76) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 79) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 82) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 85) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 88) = ""
            End If
            If (Left((ds9(0)("費用額2").ToString), 1)) = 0 Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 73) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 76) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 79) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 82) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 85) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 88) = ""
            End If
            If (Left((ds9(0)("費用額3").ToString), 1)) = 0 Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 73) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 76) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 79) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 82) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 85) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 88) = ""
            End If
            If (Left((ds9(0)("費用額4").ToString), 1)) = 0 Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 73) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 76) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 79) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 82) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 85) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 88) = ""
            End If


            ' The insurance portion uses the same six-cell layout as the cost amount, in columns
            ' 91 to 106. For example, "98765" leaves column 91 empty and puts 9, 8, 7, 6, 5 in
            ' columns 94 to 106.
            If Not IsDBNull(ds9(0)("保険分1").ToString) Then
                xlSht5.Cells(53 + ((iB - 1) * 61), 91) = IIf(Len(ds9(0)("保険分1").ToString) = 6, Left(ds9(0)("保険分1").ToString, 1), "")
                xlSht5.Cells(53 + ((iB - 1) * 61), 94) = IIf(Len(ds9(0)("保険分1").ToString) = 6, Mid(ds9(0)("保険分1").ToString, 2, 1), IIf(Len(ds9(0)("保険分1").ToString) = 5, Left(ds9(0)("保険分1").ToString, 1), ""))
                xlSht5.Cells(53 + ((iB - 1) * 61), 97) = IIf(Len(ds9(0)("保険分1").ToString) = 6, Mid(ds9(0)("保険分1").ToString, 3, 1), IIf(Len(ds9(0)("保険分1").ToString) = 5, Mid(ds9(0)("保険分1").ToString, 2, 1), IIf(Len(ds9(0)("保険分1").ToString) = 4, Left(ds9(0)("保険分1").ToString, 1), "")))
                xlSht5.Cells(53 + ((iB - 1) * 61), 100) = IIf(Len(ds9(0)("保険分1").ToString) = 6, Mid(ds9(0)("保険分1").ToString, 4, 1), IIf(Len(ds9(0)("保険分1").ToString) = 5, Mid(ds9(0)("保険分1").ToString, 3, 1), IIf(Len(ds9(0)("保険分1").ToString) = 4, Mid(ds9(0)("保険分1").ToString, 2, 1), IIf(Len(ds9(0)("保険分1").ToString) = 3, Left(ds9(0)("保険分1").ToString, 1), ""))))
                xlSht5.Cells(53 + ((iB - 1) * 61), 103) = IIf(Len(ds9(0)("保険分1").ToString) = 6, Mid(ds9(0)("保険分1").ToString, 5, 1), IIf(Len(ds9(0)("保険分1").ToString) = 5, Mid(ds9(0)("保険分1").ToString, 4, 1), IIf(Len(ds9(0)("保険分1").ToString) = 4, Mid(ds9(0)("保険分1").ToString, 3, 1), IIf(Len(ds9(0)("保険分1").ToString) = 3, Mid(ds9(0)("保険分1").ToString, 2, 1), IIf(Len(ds9(0)("保険分1").ToString) = 2, Left(ds9(0)("保険分1").ToString, 1), "")))))
                xlSht5.Cells(53 + ((iB - 1) * 61), 106) = IIf(ds9(0)("保険分1").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("保険分1").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("保険分2").ToString) Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 91) = IIf(Len(ds9(0)("保険分2").ToString) = 6, Left(ds9(0)("保険分2").ToString, 1), "")
                xlSht5.Cells(54 + ((iB - 1) * 61), 94) = IIf(Len(ds9(0)("保険分2").ToString) = 6, Mid(ds9(0)("保険分2").ToString, 2, 1), IIf(Len(ds9(0)("保険分2").ToString) = 5, Left(ds9(0)("保険分2").ToString, 1), ""))
                xlSht5.Cells(54 + ((iB - 1) * 61), 97) = IIf(Len(ds9(0)("保険分2").ToString) = 6, Mid(ds9(0)("保険分2").ToString, 3, 1), IIf(Len(ds9(0)("保険分2").ToString) = 5, Mid(ds9(0)("保険分2").ToString, 2, 1), IIf(Len(ds9(0)("保険分2").ToString) = 4, Left(ds9(0)("保険分2").ToString, 1), "")))
                xlSht5.Cells(54 + ((iB - 1) * 61), 100) = IIf(Len(ds9(0)("保険分2").ToString) = 6, Mid(ds9(0)("保険分2").ToString, 4, 1), IIf(Len(ds9(0)("保険分2").ToString) = 5, Mid(ds9(0)("保険分2").ToString, 3, 1), IIf(Len(ds9(0)("保険分2").ToString) = 4, Mid(ds9(0)("保険分2").ToString, 2, 1), IIf(Len(ds9(0)("保険分2").ToString) = 3, Left(ds9(0)("保険分2").ToString, 1), ""))))
                xlSht5.Cells(54 + ((iB - 1) * 61), 103) = IIf(Len(ds9(0)("保険分2").ToString) = 6, Mid(ds9(0)("保険分2").ToString, 5, 1), IIf(Len(ds9(0)("保険分2").ToString) = 5, Mid(ds9(0)("保険分2").ToString, 4, 1), IIf(Len(ds9(0)("保険分2").ToString) = 4, Mid(ds9(0)("保険分2").ToString, 3, 1), IIf(Len(ds9(0)("保険分2").ToString) = 3, Mid(ds9(0)("保険分2").ToString, 2, 1), IIf(Len(ds9(0)("保険分2").ToString) = 2, Left(ds9(0)("保険分2").ToString, 1), "")))))
                xlSht5.Cells(54 + ((iB - 1) * 61), 106) = IIf(ds9(0)("保険分2").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("保険分2").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("保険分3").ToString) Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 91) = IIf(Len(ds9(0)("保険分3").ToString) = 6, Left(ds9(0)("保険分3").ToString, 1), "")
                xlSht5.Cells(55 + ((iB - 1) * 61), 94) = IIf(Len(ds9(0)("保険分3").ToString) = 6, Mid(ds9(0)("保険分3").ToString, 2, 1), IIf(Len(ds9(0)("保険分3").ToString) = 5, Left(ds9(0)("保険分3").ToString, 1), ""))
                xlSht5.Cells(55 + ((iB - 1) * 61), 97) = IIf(Len(ds9(0)("保険分3").ToString) = 6, Mid(ds9(0)("保険分3").ToString, 3, 1), IIf(Len(ds9(0)("保険分3").ToString) = 5, Mid(ds9(0)("保険分3").ToString, 2, 1), IIf(Len(ds9(0)("保険分3").ToString) = 4, Left(ds9(0)("保険分3").ToString, 1), "")))
                xlSht5.Cells(55 + ((iB - 1) * 61), 100) = IIf(Len(ds9(0)("保険分3").ToString) = 6, Mid(ds9(0)("保険分3").ToString, 4, 1), IIf(Len(ds9(0)("保険分3").ToString) = 5, Mid(ds9(0)("保険分3").ToString, 3, 1), IIf(Len(ds9(0)("保険分3").ToString) = 4, Mid(ds9(0)("保険分3").ToString, 2, 1), IIf(Len(ds9(0)("保険分3").ToString) = 3, Left(ds9(0)("保険分3").ToString, 1), ""))))
                xlSht5.Cells(55 + ((iB - 1) * 61), 103) = IIf(Len(ds9(0)("保険分3").ToString) = 6, Mid(ds9(0)("保険分3").ToString, 5, 1), IIf(Len(ds9(0)("保険分3").ToString) = 5, Mid(ds9(0)("保険分3").ToString, 4, 1), IIf(Len(ds9(0)("保険分3").ToString) = 4, Mid(ds9(0)("保険分3").ToString, 3, 1), IIf(Len(ds9(0)("保険分3").ToString) = 3, Mid(ds9(0)("保険分3").ToString, 2, 1), IIf(Len(ds9(0)("保険分3").ToString) = 2, Left(ds9(0)("保険分3").ToString, 1), "")))))
                xlSht5.Cells(55 + ((iB - 1) * 61), 106) = IIf(ds9(0)("保険分3").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("保険分3").ToString, 1))
            End If
            If Not IsDBNull(ds9(0)("保険分4").ToString) Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 91) = IIf(Len(ds9(0)("保険分4").ToString) = 6, Left(ds9(0)("保険分4").ToString, 1), "")
                xlSht5.Cells(56 + ((iB - 1) * 61), 94) = IIf(Len(ds9(0)("保険分4").ToString) = 6, Mid(ds9(0)("保険分4").ToString, 2, 1), IIf(Len(ds9(0)("保険分4").ToString) = 5, Left(ds9(0)("保険分4").ToString, 1), ""))
                xlSht5.Cells(56 + ((iB - 1) * 61), 97) = IIf(Len(ds9(0)("保険分4").ToString) = 6, Mid(ds9(0)("保険分4").ToString, 3, 1), IIf(Len(ds9(0)("保険分4").ToString) = 5, Mid(ds9(0)("保険分4").ToString, 2, 1), IIf(Len(ds9(0)("保険分4").ToString) = 4, Left(ds9(0)("保険分4").ToString, 1), "")))
                xlSht5.Cells(56 + ((iB - 1) * 61), 100) = IIf(Len(ds9(0)("保険分4").ToString) = 6, Mid(ds9(0)("保険分4").ToString, 4, 1), IIf(Len(ds9(0)("保険分4").ToString) = 5, Mid(ds9(0)("保険分4").ToString, 3, 1), IIf(Len(ds9(0)("保険分4").ToString) = 4, Mid(ds9(0)("保険分4").ToString, 2, 1), IIf(Len(ds9(0)("保険分4").ToString) = 3, Left(ds9(0)("保険分4").ToString, 1), ""))))
                xlSht5.Cells(56 + ((iB - 1) * 61), 103) = IIf(Len(ds9(0)("保険分4").ToString) = 6, Mid(ds9(0)("保険分4").ToString, 5, 1), IIf(Len(ds9(0)("保険分4").ToString) = 5, Mid(ds9(0)("保険分4").ToString, 4, 1), IIf(Len(ds9(0)("保険分4").ToString) = 4, Mid(ds9(0)("保険分4").ToString, 3, 1), IIf(Len(ds9(0)("保険分4").ToString) = 3, Mid(ds9(0)("保険分4").ToString, 2, 1), IIf(Len(ds9(0)("保険分4").ToString) = 2, Left(ds9(0)("保険分4").ToString, 1), "")))))
                xlSht5.Cells(56 + ((iB - 1) * 61), 106) = IIf(ds9(0)("保険分4").ToString = 0, "", Microsoft.VisualBasic.Right(ds9(0)("保険分4").ToString, 1))
            End If

            ' As at 306, an insurance portion whose text starts with "0" clears its six cells. It
            ' must stay after the writes at 340–370.
            If (Left((ds9(0)("保険分1").ToString), 1)) = 0 Then
                xlSht5.Cells(53 + ((iB - 1) * 61), 91) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 94) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 97) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 100) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 103) = ""
                xlSht5.Cells(53 + ((iB - 1) * 61), 106) = ""
            End If
            If (Left((ds9(0)("保険分2").ToString), 1)) = 0 Then
                xlSht5.Cells(54 + ((iB - 1) * 61), 91) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 94) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 97) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 100) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 103) = ""
                xlSht5.Cells(54 + ((iB - 1) * 61), 106) = ""
            End If
            If (Left((ds9(0)("保険分3").ToString), 1)) = 0 Then
                xlSht5.Cells(55 + ((iB - 1) * 61), 91) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 94) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 97) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 100) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 103) = ""
                xlSht5.Cells(55 + ((iB - 1) * 61), 106) = ""
            End If
            If (Left((ds9(0)("保険分4").ToString), 1)) = 0 Then
                xlSht5.Cells(56 + ((iB - 1) * 61), 91) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 94) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 97) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 100) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 103) = ""
                xlSht5.Cells(56 + ((iB - 1) * 61), 106) = ""
            End If
        Next iB

        ' Only this local name is dropped; xlSht4 still refers to the same worksheet.
        xlSht5 = Nothing

        ' With alerts off, SaveAs can replace the existing file without Excel asking for
        ' confirmation.
        xlApp5.DisplayAlerts = False

        ' Excel reports its version as text such as "16.0", which becomes 16 here.
        xlApp_Ver5 = CDbl(xlApp5.Version)

        ' The workbook is saved only for version 12 and later. On an older Excel nothing is saved
        ' here, and the Quit in Finally, run with alerts off, ends Excel without keeping the
        ' filled values.
        If xlApp_Ver5 >= 12 Then

            ' SpecialFolder.MyDocuments and SpecialFolder.Personal have the same enum value. This
            ' path therefore equals NewBook5, and the save replaces the file that was opened.
            SaveBook5 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The workbook opened above is the active one in this hidden instance. SaveAs without
            ' a format argument writes it under the .xlsx name built above.
            xlApp5.ActiveWorkbook.SaveAs(SaveBook5)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' After SaveAs, the workbook's path is the Documents file. Close(True) therefore saves
            ' any remaining changes to that file.
            xlApp5.ActiveWorkbook.Close(True)

        End If

        ' Alerts are turned back on only on the normal path; Finally turns them off again before
        ' quitting.
        xlApp5.DisplayAlerts = True
        ' The database connection is closed here, after all reading from ds9 is done.
        CnAccess.Close()
        Finally
            ' Alerts are turned off so Quit does not stop on a save prompt for a workbook with
            ' unsaved changes. Any such changes are dropped.
            xlApp5.DisplayAlerts = False
            ' Runs on every path that got past creating xlApp5, including failed opens and
            ' queries.
            xlApp5.Quit()
            ' The application object is passed to MRComObject after Quit; xlApp5 is not used after
            ' this call.
            MRComObject(xlApp5)
        End Try

    End Sub
End Module
