' Event handlers for the 利用者登録 form that fill the 介護の種類 combo, work out 級地区分 and the unit price
' from a postal code, turn postal codes into addresses, and show or hide fields for several yes/no
' options. The postal-code buttons share a cache file, C:\Windows\temp\Zip.txt. Whichever button
' runs first builds it from C:\Windows\temp\temp1, and later clicks only read it. Writing the
' address from btn郵便番号住所変換1 fires the TextChanged handler of 居宅サービス業者事業所所在地. That handler then
' runs the chain postal code → KUBUN → 級地区分2 grid → 地域区分 price.
Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to the SIGAI value from ZIPJIS, padded to five characters, by btn郵便番号住所変換2_Click.
    ''' </summary>
    Friend WithEvents 介護支援事業所連絡先 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Its first 3 and last 4 characters form the 7-character lookup key, so "123-4567" gives
    ''' "1234567".
    ''' </summary>
    Friend WithEvents 介護支援事業所郵便番号 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Receives the text after the first space of the matching Zip.txt line.
    ''' </summary>
    Friend WithEvents 介護支援事業所所在地 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Rebinds cbo介護の種類 to the 予防給付 or 介護給付 column, whichever radio button is checked.
    ''' DisplayMember and ValueMember name the same column, so the shown text is also the value. If
    ''' neither button is checked, the combo keeps its current binding.
    ''' </summary>
    Private Sub rdb予防給付_Click(sender As System.Object, e As System.EventArgs)
        Dim cnnSQL As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim adpドロップダウン情報1 As OleDbDataAdapter
        Dim dtb介護の種類1 As DataTable

        If rdb予防給付.Checked Then
            adpドロップダウン情報1 = New OleDbDataAdapter("SELECT 予防給付 FROM 介護の種類", cnnSQL)
            dtb介護の種類1 = New DataTable
            adpドロップダウン情報1.Fill(dtb介護の種類1)
            cbo介護の種類.DataSource = dtb介護の種類1
            cbo介護の種類.DisplayMember = "予防給付"
            cbo介護の種類.ValueMember = "予防給付"
        End If
        If rdb介護給付.Checked Then
            Dim adpドロップダウン情報2 As OleDbDataAdapter
            Dim dtb介護の種類2 As DataTable
            adpドロップダウン情報2 = New OleDbDataAdapter("SELECT 介護給付 FROM 介護の種類", cnnSQL)
            dtb介護の種類2 = New DataTable
            adpドロップダウン情報2.Fill(dtb介護の種類2)
            cbo介護の種類.DataSource = dtb介護の種類2
            cbo介護の種類.DisplayMember = "介護給付"
            cbo介護の種類.ValueMember = "介護給付"
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved サービス提供事業者 row and sets its 介護の種類 as the combo text, then rebinds the list
    ''' the same way as rdb予防給付_Click. Val turns the 整理番号 text into a number, so "12a" becomes 12
    ''' and empty text becomes 0.
    ''' </summary>
    Private Sub cbo介護の種類_Click(sender As System.Object, e As System.EventArgs)
        Dim cnnSQL As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim sdacbo介護の種類 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=" & Val(txt整理番号.Text), cnnSQL)
        Dim dtbcbo介護の種類 As New DataTable
        sdacbo介護の種類.Fill(dtbcbo介護の種類)
        ' With no matching row the combo text is left as it was.
        If dtbcbo介護の種類.Rows.Count > 0 Then
            cbo介護の種類.Text = dtbcbo介護の種類(0)("介護の種類").ToString
        End If

        If rdb予防給付.Checked Then
            Dim adpドロップダウン情報1 As OleDbDataAdapter
            Dim dtb介護の種類1 As DataTable
            adpドロップダウン情報1 = New OleDbDataAdapter("SELECT 予防給付 FROM 介護の種類", cnnSQL)
            dtb介護の種類1 = New DataTable
            adpドロップダウン情報1.Fill(dtb介護の種類1)
            cbo介護の種類.DataSource = dtb介護の種類1
            cbo介護の種類.DisplayMember = "予防給付"
            cbo介護の種類.ValueMember = "予防給付"
        End If
        If rdb介護給付.Checked Then
            Dim adpドロップダウン情報2 As OleDbDataAdapter
            Dim dtb介護の種類2 As DataTable
            adpドロップダウン情報2 = New OleDbDataAdapter("SELECT 介護給付 FROM 介護の種類", cnnSQL)
            dtb介護の種類2 = New DataTable
            adpドロップダウン情報2.Fill(dtb介護の種類2)
            cbo介護の種類.DataSource = dtb介護の種類2
            cbo介護の種類.DisplayMember = "介護給付"
            cbo介護の種類.ValueMember = "介護給付"
        End If
    End Sub


    ''' <summary>
    ''' Runs on every change to the address text, including each write made by btn郵便番号住所変換1_Click.
    ''' txt級地区分 must be set before the price step, because its text is used as a column name of
    ''' 地域区分.
    ''' </summary>
    Private Sub 居宅サービス業者事業所所在地_TextChanged(sender As System.Object, e As System.EventArgs) Handles 居宅サービス業者事業所所在地.TextChanged
        Dim cnnSQL As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim sda As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM YUBIN WHERE ZIPCODE=?", cnnSQL)
        ' Builds the same 7-character key as the address lookup: "123-4567" gives "1234567".
        sda.SelectCommand.Parameters.AddWithValue("?", Strings.Left(郵便番号.Text, 3) & Strings.Right(郵便番号.Text, 4))
        Dim dtb地域区分 As New DataTable
        sda.Fill(dtb地域区分)
        ' If YUBIN has no row, txt級地区分 keeps its earlier text. An empty KUBUN becomes "その他", which
        ' then serves as the 級地区分2 key and as the 地域区分 column name.
        If dtb地域区分.Rows.Count > 0 Then
            If dtb地域区分(0)("KUBUN").ToString = "" Then
                txt級地区分.Text = "その他"
            Else
                txt級地区分.Text = dtb地域区分(0)("KUBUN").ToString
            End If
        End If
        Dim sda級地区分2 = New OleDbDataAdapter("SELECT * FROM 級地区分2 WHERE 級地区分=?", cnnSQL)
        sda級地区分2.SelectCommand.Parameters.AddWithValue("?", txt級地区分.Text)
        Dim dtbリスト As New DataTable
        sda級地区分2.Fill(dtbリスト)
        'データグリッドへデータソース
        DataGridView3.AutoSizeColumnsMode =
            DataGridViewAutoSizeColumnsMode.AllCells
        ' Sizes the columns to all cells while binding, then switches to header-based sizing.
        DataGridView3.DataSource = dtbリスト
        DataGridView3.AutoSizeColumnsMode =
            DataGridViewAutoSizeColumnsMode.ColumnHeader

        ' Chooses where the unit price comes from by the combo text. The 訪問型 and 通所型 variants read
        ' a fixed service-type row. The その他の生活支援 variants use a constant. Any other text is used
        ' as the service type itself. The fixed-row cases read row 0 without a count check, so
        ' they need that row and a column named by txt級地区分.Text. For example, 級地区分 "その他" reads
        ' column その他.
        Select Case cbo介護の種類.Text
            Case Is = "訪問型サービス"
                '地域区分単位単価
                Dim sda地域区分15 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防訪問介護'", cnnSQL)
                Dim dtb地域区分15 As New DataTable
                sda地域区分15.Fill(dtb地域区分15)
                txt地域区分単位単価.Text = dtb地域区分15(0)(txt級地区分.Text).ToString()
            Case Is = "訪問型サービス(独自／定率)"
                '地域区分単位単価
                Dim sda地域区分9 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防訪問介護'", cnnSQL)
                Dim dtb地域区分9 As New DataTable
                sda地域区分9.Fill(dtb地域区分9)
                txt地域区分単位単価.Text = dtb地域区分9(0)(txt級地区分.Text).ToString()
            Case Is = "訪問型サービス(独自／定額)"
                '地域区分単位単価
                Dim sda地域区分10 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防訪問介護'", cnnSQL)
                Dim dtb地域区分10 As New DataTable
                sda地域区分10.Fill(dtb地域区分10)
                txt地域区分単位単価.Text = dtb地域区分10(0)(txt級地区分.Text).ToString()
            Case Is = "通所型サービス"
                '地域区分単位単価
                Dim sda地域区分14 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防通所介護'", cnnSQL)
                Dim dtb地域区分14 As New DataTable
                sda地域区分14.Fill(dtb地域区分14)
                txt地域区分単位単価.Text = dtb地域区分14(0)(txt級地区分.Text).ToString()
            Case Is = "通所型サービス(独自／定率)"
                '地域区分単位単価
                Dim sda地域区分11 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防通所介護'", cnnSQL)
                Dim dtb地域区分11 As New DataTable
                sda地域区分11.Fill(dtb地域区分11)
                txt地域区分単位単価.Text = dtb地域区分11(0)(txt級地区分.Text).ToString()
            Case Is = "通所型サービス(独自／定額)"
                '地域区分単位単価
                Dim sda地域区分12 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類='介護予防通所介護'", cnnSQL)
                Dim dtb地域区分12 As New DataTable
                sda地域区分12.Fill(dtb地域区分12)
                txt地域区分単位単価.Text = dtb地域区分12(0)(txt級地区分.Text).ToString()
                'その他の生活支援(配食/定率)
            Case Is = "その他の生活支援(配食／定率)"
                ' The six その他の生活支援 cases all set 10.00 without a query and do not depend on 級地区分.
                txt地域区分単位単価.Text = "10.00"
                'その他の生活支援(配食/定額)
            Case Is = "その他の生活支援(配食／定額)"
                txt地域区分単位単価.Text = "10.00"
                'その他の生活支援(見守り/定率)
            Case Is = "その他の生活支援(見守り／定率)"
                txt地域区分単位単価.Text = "10.00"
                'その他の生活支援(見守り/定額)
            Case Is = "その他の生活支援(見守り／定額)"
                txt地域区分単位単価.Text = "10.00"
                'その他の生活支援(その他/定率)
            Case Is = "その他の生活支援(その他／定率)"
                txt地域区分単位単価.Text = "10.00"
                'その他の生活支援(その他/定額)
            Case Is = "その他の生活支援(その他／定額)"
                txt地域区分単位単価.Text = "10.00"
            Case Else
                '地域区分単位単価
                Dim sda地域区分 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類=?", cnnSQL)
                sda地域区分.SelectCommand.Parameters.AddWithValue("?", cbo介護の種類.Text)
                Dim dtb地域区分2 As New DataTable
                sda地域区分.Fill(dtb地域区分2)
                ' No kind chosen yet (a new entry, or the provider tab before the kind): no row, no price.
                If dtb地域区分2.Rows.Count > 0 Then txt地域区分単位単価.Text = dtb地域区分2(0)(txt級地区分.Text).ToString()
        End Select
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on unchecking, but only the change to checked opens 特定診療費.
    ''' </summary>
    Private Sub opt特定診療有_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt特定診療有.CheckedChanged
        If opt特定診療有.Checked = True Then '有の場合
            '個別情報入力
            特定診療費.Show()
        End If
    End Sub

    ''' <summary>
    ''' Hides both option buttons and shows the rate and confirmation-number fields. After this, the
    ''' panel double-click handler is what shows the option buttons again.
    ''' </summary>
    Private Sub opt社旗福祉法人等による軽減有_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles opt社旗福祉法人等による軽減有.MouseDown
        opt社旗福祉法人等による軽減有.Visible = False
        opt社旗福祉法人等による軽減無.Visible = False
        txt軽減率.Visible = True
        lbl軽減率.Visible = True
        txt確認番号.Visible = True
        lbl確認番号.Visible = True
    End Sub

    ''' <summary>
    ''' Shows 有 again, selects 無 and hides the rate and confirmation-number fields. The visibility
    ''' of 無 is left unchanged.
    ''' </summary>
    Private Sub opt社旗福祉法人等による軽減無_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles opt社旗福祉法人等による軽減無.MouseDown
        opt社旗福祉法人等による軽減有.Visible = True
        opt社旗福祉法人等による軽減無.Checked = True
        txt軽減率.Visible = False
        lbl軽減率.Visible = False
        txt確認番号.Visible = False
        lbl確認番号.Visible = False
    End Sub

    ''' <summary>
    ''' Returns the reduction panel to its starting layout: both options visible, 無 selected, rate
    ''' and number fields hidden.
    ''' </summary>
    Private Sub pnl社会福祉法人等による軽減_DoubleClick(sender As System.Object, e As System.EventArgs) Handles pnl社会福祉法人等による軽減.DoubleClick
        opt社旗福祉法人等による軽減有.Visible = True
        opt社旗福祉法人等による軽減無.Visible = True
        opt社旗福祉法人等による軽減無.Checked = True
        txt軽減率.Visible = False
        lbl軽減率.Visible = False
        txt確認番号.Visible = False
        lbl確認番号.Visible = False
    End Sub


    ''' <summary>
    ''' Sets both buttons' Checked explicitly and disables the four fields of each of the three
    ''' public-expense sets. It also disables or hides the matching controls on 提供サービス_実績フォロー.
    ''' </summary>
    Private Sub opt公費給付無_Click(sender As System.Object, e As System.EventArgs) Handles opt公費給付無.Click
        opt公費給付有.Checked = False
        opt公費給付無.Checked = True
        '公費の文字
        txt公費1負担者番号.Enabled = False
        txt公費1受給者番号.Enabled = False
        txt公費1給付率.Enabled = False
        txt公費日数の割合1.Enabled = False
        txt公費2負担者番号.Enabled = False
        txt公費2受給者番号.Enabled = False
        txt公費2給付率.Enabled = False
        txt公費日数の割合2.Enabled = False
        txt公費3負担者番号.Enabled = False
        txt公費3受給者番号.Enabled = False
        txt公費3給付率.Enabled = False
        txt公費日数の割合3.Enabled = False
        提供サービス_実績フォロー.TextBox5.Enabled = False
        提供サービス_実績フォロー.txt公費給付1.Enabled = False
        提供サービス_実績フォロー.txt公費給付2.Enabled = False
        提供サービス_実績フォロー.lbl本人負担額.Visible = False
        提供サービス_実績フォロー.txt本人負担額.Visible = False
        提供サービス_実績フォロー.lbl円.Visible = False
    End Sub

    ''' <summary>
    ''' Mirrors opt公費給付無_Click: it enables the same twelve fields and shows the 提供サービス_実績フォロー
    ''' controls.
    ''' </summary>
    Private Sub opt公費給付有_Click(sender As System.Object, e As System.EventArgs) Handles opt公費給付有.Click
        opt公費給付無.Checked = False
        opt公費給付有.Checked = True
        '公費の文字
        txt公費1負担者番号.Enabled = True
        txt公費1受給者番号.Enabled = True
        txt公費1給付率.Enabled = True
        txt公費日数の割合1.Enabled = True
        txt公費2負担者番号.Enabled = True
        txt公費2受給者番号.Enabled = True
        txt公費2給付率.Enabled = True
        txt公費日数の割合2.Enabled = True
        txt公費3負担者番号.Enabled = True
        txt公費3受給者番号.Enabled = True
        txt公費3給付率.Enabled = True
        txt公費日数の割合3.Enabled = True
        提供サービス_実績フォロー.TextBox5.Enabled = True
        提供サービス_実績フォロー.txt公費給付1.Enabled = True
        提供サービス_実績フォロー.txt公費給付2.Enabled = True
        提供サービス_実績フォロー.lbl本人負担額.Visible = True
        提供サービス_実績フォロー.txt本人負担額.Visible = True
        提供サービス_実績フォロー.lbl円.Visible = True
        ' Only when a 公費1 負担者番号 is present does it call 登録.登録2 and then open 公費給付適用区分, in that
        ' order.
        If txt公費1負担者番号.Text <> "" Then
            登録.登録2()
            公費給付適用区分.Show()
            '負担者番号が記載されていた時
        End If
    End Sub

    ''' <summary>
    ''' Fills the 介護支援事業所 address and contact from the postal code. It shares the Zip.txt cache
    ''' build with btn郵便番号住所変換1_Click.
    ''' </summary>
    Private Sub btn郵便番号住所変換2_Click(sender As System.Object, e As System.EventArgs) Handles btn郵便番号住所変換2.Click
        Dim i As Integer = 0
        ' Zip.txt is built only when it is absent. Once it exists, temp1 is not read again, so
        ' changes to temp1 take effect only after Zip.txt is removed.
        If Not My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") Then
            Dim line As String
            Dim aa As String = System.IO.File.ReadAllText("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' Counts CRLF pairs, since replacing each vbCrLf with vbCr shortens the text by one.
            ' "a\r\nb\r\n" is 6 characters and becomes 4, so cnt = 2. z(cnt) then has 3 slots,
            ' which leaves room for a last line with no CRLF.
            Dim cnt As Integer = aa.Length - aa.Replace(vbCrLf, vbCr).Length
            Dim z(cnt) As String
            Using tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
                'フィールドが特定の文字で区切られているようにする
                'デフォルトでDelimitedなので、必要はない
                tfp.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                '区切り文字を指定する
                tfp.SetDelimiters(",")

                Do Until tfp.EndOfData
                    Try
                        '行を読み込み、レコードを保持する配列に追加する
                        Dim dataRow As String() = tfp.ReadFields()
                        Dim cnt2 As Integer = 0
                        Dim s As String = ""
                        ' Keeps field 2 followed by a space, then fields 7 and 8. Field 8 is
                        ' dropped when it equals "以下に掲載がない場合". Fields "1234567", "A市", "B町" give
                        ' the line "1234567 A市B町".
                        For Each i2 As String In dataRow
                            Select Case cnt2
                                Case 2
                                    s = s & i2 & " " '郵便番号
                                Case 7
                                    s = s & i2 '市区町村
                                Case 8
                                    If i2 <> "以下に掲載がない場合" Then
                                        s = s & i2 '町域
                                    End If
                            End Select
                            cnt2 += 1
                        Next
                        z(i) = s + vbCrLf
                        i = i + 1
                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                Loop
            End Using
            ' Orders the lines by their leading postal code before they are joined into one
            ' CRLF-separated file.
            Array.Sort(z)
            line = Join(z, "")
            System.IO.File.WriteAllText("C:\Windows\temp\Zip.txt", line, System.Text.Encoding.GetEncoding("Shift_JIS"))
        End If


        '2列目に郵便番号が取得できる（全国判定機能が必要）
        Dim spl As Char() = " ".ToCharArray()
        ' Reads every line with no early exit, so when several lines match, the last one sets the
        ' address.
        Dim sra As New System.IO.StreamReader( _
            "C:\Windows\temp\Zip.txt", _
            System.Text.Encoding.GetEncoding("Shift_JIS"))
        While sra.Peek() >= 0
            Dim s As String = sra.ReadLine()
            ' The split is on each space, so sArr(1) holds only the text up to the next space.
            Dim sArr As String() = s.Split(spl)
            If Strings.Left(介護支援事業所郵便番号.Text, 3) & Strings.Right(介護支援事業所郵便番号.Text, 4) = Strings.Left(sArr(0), 7) Then
                介護支援事業所所在地.Text = sArr(1)
            End If
        End While
        Dim cnnSQL As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' ZIPJIS is queried with the postal-code text as it is, not with the 7-character key used
        ' above.
        Dim sda As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", cnnSQL)
        sda.SelectCommand.Parameters.AddWithValue("?", 介護支援事業所郵便番号.Text)
        Dim dtb地域区分 As New DataTable
        sda.Fill(dtb地域区分)
        ' Pads SIGAI to five characters. Length 5 is kept as is, 4 gets one leading space, 3 gets
        ' two, and any other length gives "". For example, "123" becomes "  123".
        If dtb地域区分.Rows.Count > 0 Then 介護支援事業所連絡先.Text = IIf(Len(dtb地域区分(0)("SIGAI").ToString) = 5, _
        dtb地域区分(0)("SIGAI").ToString, _
        IIf(Len(dtb地域区分(0)("SIGAI").ToString) = 4, _
        " " & dtb地域区分(0)("SIGAI").ToString, _
        IIf(Len(dtb地域区分(0)("SIGAI").ToString) = 3, _
        "  " & dtb地域区分(0)("SIGAI").ToString, _
        "")))
        ' The reader stays open through the database lookup and is closed only here.
        sra.Close()

    End Sub
    ''' <summary>
    ''' Fills 居宅サービス業者事業所所在地 and its contact field, building Zip.txt first if needed. Each write to
    ''' the address fires the TextChanged handler, which recalculates 級地区分, the grid and the unit
    ''' price.
    ''' </summary>
    Private Sub btn郵便番号住所変換1_Click(sender As System.Object, e As System.EventArgs) Handles btn郵便番号住所変換1.Click
        Dim i As Integer = 0
        If Not My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") Then
            Dim line As String
            Dim aa As String = System.IO.File.ReadAllText("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
            Dim cnt As Integer = aa.Length - aa.Replace(vbCrLf, vbCr).Length
            Dim z(cnt) As String
            Using tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
                'フィールドが特定の文字で区切られているようにする
                'デフォルトでDelimitedなので、必要はない
                tfp.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                '区切り文字を指定する
                tfp.SetDelimiters(",")

                Do Until tfp.EndOfData
                    Try
                        '行を読み込み、レコードを保持する配列に追加する
                        Dim dataRow As String() = tfp.ReadFields()
                        Dim cnt2 As Integer = 0
                        Dim s As String = ""
                        For Each i2 As String In dataRow
                            Select Case cnt2
                                Case 2
                                    s = s & i2 & " " '郵便番号
                                Case 7
                                    s = s & i2 '市区町村
                                Case 8
                                    If i2 <> "以下に掲載がない場合" Then
                                        s = s & i2 '町域
                                    End If
                            End Select
                            cnt2 += 1
                        Next
                        z(i) = s + vbCrLf
                        i = i + 1
                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                Loop
            End Using
            Array.Sort(z)
            line = Join(z, "")
            System.IO.File.WriteAllText("C:\Windows\temp\Zip.txt", line, System.Text.Encoding.GetEncoding("Shift_JIS"))
        End If


        '2列目に郵便番号が取得できる（全国判定機能が必要）
        Dim spl As Char() = " ".ToCharArray()
        Dim sra As New System.IO.StreamReader( _
            "C:\Windows\temp\Zip.txt", _
            System.Text.Encoding.GetEncoding("Shift_JIS"))
        While sra.Peek() >= 0
            Dim s As String = sra.ReadLine()
            Dim sArr As String() = s.Split(spl)
            If Strings.Left(郵便番号.Text, 3) & Strings.Right(郵便番号.Text, 4) = Strings.Left(sArr(0), 7) Then '3桁と4桁の値を結合して7文字にする
                ' A prefix test on the raw text: a postal code starting with 10 through 17 gets
                ' 東京都 put before the address.
                If 郵便番号.Text Like "10*" Or 郵便番号.Text Like "11*" Or 郵便番号.Text Like "12*" Or 郵便番号.Text Like "13*" Or 郵便番号.Text Like "14*" Or 郵便番号.Text Like "15*" Or 郵便番号.Text Like "16*" Or 郵便番号.Text Like "17*" Then
                    '東京都の追記
                    居宅サービス業者事業所所在地.Text = "東京都" & sArr(1)
                Else
                    居宅サービス業者事業所所在地.Text = sArr(1)
                End If
            End If
        End While
        Dim cnnSQL As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim sda As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", cnnSQL)
        sda.SelectCommand.Parameters.AddWithValue("?", 郵便番号.Text)
        Dim dtb地域区分 As New DataTable
        sda.Fill(dtb地域区分)
        '電話市外局番の設定
        If dtb地域区分.Rows.Count > 0 Then 居宅サービス業者事業所連絡先.Text = "(" & dtb地域区分(0)("SIGAI").ToString & ")-"
        sra.Close()

    End Sub

    ''' <summary>
    ''' Opens 緊急時施設診療費 only when the option becomes checked. Unchecking does nothing.
    ''' </summary>
    Private Sub opt緊急時施設治療有_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles opt緊急時施設治療有.CheckedChanged
        If opt緊急時施設治療有.Checked = True Then '有の場合
            '個別情報入力
            緊急時施設診療費.Show()
        End If
    End Sub

End Class
