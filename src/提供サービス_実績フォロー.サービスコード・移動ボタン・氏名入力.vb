' Handles the buttons and clicks of a form that steps through service records with a binding
' navigator and fills lookups from a text file and Jet databases. The postal-code button builds a
' sorted, space-separated cache file from a Shift_JIS CSV on first use, then scans that cache and
' writes the matching address into the 利用者登録 form. Each navigation button moves the binding
' position first, then calls the three 提供サービス表示 display methods and the service-code TextChanged
' handler, so they all read the new current record. Clicking the service-code box either lists
' code-table rows from that code onward or removes rows with repeated column-2 values from
' DataGridView2. The kana buttons fill よみ選択's list with names whose reading starts in a given
' katakana range.
Imports System.IO
Imports System.Data.OleDb
Imports System.Text

Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    Friend WithEvents よみ As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Turns the code typed in 利用者登録's postal code box into an address. The cache
    ''' C:\Windows\temp\Zip.txt is built from temp1 only when the cache file does not exist, so
    ''' later edits to temp1 are not seen until the cache is removed. Lookup is a full linear scan,
    ''' and when several lines match, the last one read sets the address.
    ''' </summary>
    Private Sub btn郵便番号住所変換2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn郵便番号住所変換2.Click
        Dim i As Integer = 0
        ' Next free slot in strList; it advances only after a record is stored, so a record that
        ' throws leaves no slot behind.
        Dim o As Integer = 0

        Dim CSVFILE As String
        Dim CSVFILE2 As String
        Dim line As String

        Dim buf() As String

        Dim tonuma() As Char     '「沖縄県島尻郡北大東村」などの住所内にある空白を判定できるようにする

        Dim reader As StreamReader


        If My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") = True Then
            '作成済み
        Else
            CSVFILE = System.IO.File.ReadAllText("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' Counts CRLF pairs: replacing each two-character vbCrLf with one vbCr shortens the
            ' text by one per pair. For a CRLF file with three terminated lines i = 3, and because
            ' VB array bounds are upper indexes strList gets four slots, at least one per record
            ' the parser can return.
            i = CSVFILE.Length - CSVFILE.Replace(vbCrLf, vbCr).Length
            Dim strList(i) As String

            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
                parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                parser.SetDelimiters(",")

                'フィールドが区切り文字で区切られているとする
                While Not parser.EndOfData
                    ' A record that fails to read or process shows the message, and the loop goes
                    ' on with the next read.
                    Try
                        'CSVファイルの一行を読み込む
                        Dim flds() As String = parser.ReadFields()
                        '読み込んだフィールドを処理する
                        Dim n As Integer = 0
                        CSVFILE2 = ""
                        ' Keeps zero-based fields 2, 7 and 8 only: field 2 and one space, then
                        ' fields 7 and 8 joined with no separator, giving one "<field 2> <field
                        ' 7><field 8>" line per record.
                        For Each fld As String In flds
                            Select Case n
                                Case 2
                                    CSVFILE2 = CSVFILE2 + fld + " "
                                Case 7
                                    CSVFILE2 = CSVFILE2 + fld
                                ' Field 8 is left out when it is exactly 以下に掲載がない場合, so such a
                                ' record ends with field 7 alone.
                                Case 8
                                    '2016/1/26
                                    If fld <> "以下に掲載がない場合" Then
                                        CSVFILE2 = CSVFILE2 + fld
                                    End If
                            End Select


                            n = n + 1
                        Next fld
                        ' The trailing vbCrLf lets Join with an empty separator give one line per
                        ' record.
                        strList(o) = CSVFILE2 + vbCrLf 'フィールドを連結してから追加
                        o = o + 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                End While
            End Using
            ' Unused slots stay Nothing; Array.Sort orders Nothing before any string, so they land
            ' at the front.
            Array.Sort(strList) '配列を並び替える
            CSVFILE2 = Join(strList, "")
            IO.File.WriteAllText("C:\Windows\temp\Zip.txt", CSVFILE2, System.Text.Encoding.GetEncoding("Shift_JIS"))

        End If

        ' Lines are split on this single space: buf(0) is the text before the first space and
        ' buf(1) the text between the first and second space.
        tonuma = " ".ToCharArray

        reader = New StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        '読み込みたいファイル名は各自定義してください。

        While reader.Peek >= 0 'EOFになるまでループ
            line = reader.ReadLine()
            buf = line.Split(tonuma) '"C:\Windows\temp\Zip.txt内の空白を基準に分割

            ' Rebuilds seven characters from the first 3 and last 4 of the box, so "123-4567" and
            ' "1234567" both give "1234567", which is matched against the first 7 characters of
            ' buf(0).
            If Strings.Left(利用者登録.介護支援事業所郵便番号.Text, 3) + Strings.Right(利用者登録.介護支援事業所郵便番号.Text, 4) = Strings.Left(buf(0), 7) Then
                '取得目的に応じた処理を追加
                利用者登録.介護支援事業所所在地.Text = buf(1)
            End If
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' Returns 利用者登録 to its first tab before this form closes.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        利用者登録.TabControl1.SelectedIndex = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' PerformClick moves the binding position first; the display calls and the TextChanged handler
    ''' run afterwards so they read the new current record. The handler is called directly with this
    ''' button's sender and e, as if the code text had changed, and the form ends on its first tab.
    ''' </summary>
    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        BindingNavigatorMoveNextItem.PerformClick()
        提供サービス表示.介護の種類()
        提供サービス表示.提供表示()
        提供サービス表示.公費給付表示()
        txtサービスコード_TextChanged(sender, e)
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' With no current row in DataGridView1 (an empty list) the code table is listed as for a row that
    ''' differs from the code.
    ''' </summary>
    Private Sub txtサービスコード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtサービスコード.Click
        Dim MODB As OleDbConnection  'MDBファイルに「接続」する
        Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
        Dim MODS As DataTable        'データアダプタの「テーブル」
        MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        '利用者のサービスコードではなく、サービスコード単位数表のサービスコードが利用者のサービスコードよりも前にある場合になぜか3つずつ連続してデータが同じになる
        '取り急ぐ目的で利用者のサービスコードと同じものから下のものだけ表示させるようにした

        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.Cells(2).Value <> txtサービスコード.Text Then
            ' OLE DB parameters are positional, so the one "?" takes the single added value and
            ' the parameter name plays no part. Rows are those whose code sorts at or after the
            ' typed code; Fill opens and closes the connection itself.
            MODT = New OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE サービスコード >= ? ORDER BY サービスコード", MODB)
            MODT.SelectCommand.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
            MODS = New DataTable
            MODT.Fill(MODS)
            DataGridView1.DataSource = MODS    'データアダプタの情報をテーブルに表示
        Else
            提供サービス表示.公費給付表示()

            ' i is the row count before any removal, and every pass below sizes its range from it,
            ' so removals never shrink later ranges. Each pass compares column 2 of row q with the
            ' rows 1, 2 and 3 below and, on a match, removes row q, keeping the later copy; after
            ' a removal row q holds the row that was below it, so the following checks compare
            ' that row.
            Dim i As Integer = DataGridView2.RowCount
            Dim q As Integer = 0
            ' With i = 10, n = Int(5) - 1 = 4, so q runs 0 to 4, and the distance-2 and distance-3
            ' checks stop once q + 2 or q + 3 passes 4.
            Dim n As Integer = Int(i / 2) - 1
            For q = 0 To n
                If DataGridView2.Rows(q).Cells(2).Value = DataGridView2.Rows(q + 1).Cells(2).Value Then
                    DataGridView2.Rows.RemoveAt(q)
                End If
                If q + 2 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(q).Cells(2).Value = DataGridView2.Rows(q + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(q)
                    End If
                End If
                If q + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(q).Cells(2).Value = DataGridView2.Rows(q + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(q)
                    End If
                End If
            Next q

            Dim M As Integer = 0
            ' Later passes cover fewer leading rows: with i = 10 this pass runs M = 0 to 1, the
            ' i/5 pass 0 to 1, the i/8, i/9 and i/10 passes only index 0, and the i/11 and i/12
            ' passes not at all, since Int gives 0 and the bound becomes -1.
            Dim p As Integer = Int(i / 4) - 1
            For M = 0 To p
                If DataGridView2.Rows(M).Cells(2).Value = DataGridView2.Rows(M + 1).Cells(2).Value Then
                    DataGridView2.Rows.RemoveAt(M)
                End If
                If M + 2 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(M).Cells(2).Value = DataGridView2.Rows(M + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(M)
                    End If
                End If
                If M + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(M).Cells(2).Value = DataGridView2.Rows(M + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(M)
                    End If
                End If

            Next M

            Dim j As Integer = 0
            Dim m2 As Integer = Int(i / 5) - 1
            For j = 0 To m2
                ' Here the distance-1 check has its own bound Int(i / 5) - 1 while distances 2 and
                ' 3 still use Int(i / 2) - 1; for i = 10, j = 0 checks all three distances (1 <=
                ' 1, 2 < 4, 3 <= 4).
                If j + 1 <= Int(i / 5) - 1 Then
                    If DataGridView2.Rows(j).Cells(2).Value = DataGridView2.Rows(j + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(j)
                    End If
                End If
                If j + 2 < Int(i / 2) - 1 Then
                    If DataGridView2.Rows(j).Cells(2).Value = DataGridView2.Rows(j + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(j)
                    End If
                End If
                If j + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(j).Cells(2).Value = DataGridView2.Rows(j + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(j)
                    End If
                End If
            Next j
            Dim l As Integer = 0
            Dim k As Integer = Int(i / 8) - 1
            For l = 0 To k
                If l + 1 <= Int(i / 8) - 1 Then
                    If DataGridView2.Rows(l).Cells(2).Value = DataGridView2.Rows(l + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(l)
                    End If
                End If
                If l + 2 < Int(i / 2) - 1 Then
                    If DataGridView2.Rows(l).Cells(2).Value = DataGridView2.Rows(l + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(l)
                    End If
                End If
                If l + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(l).Cells(2).Value = DataGridView2.Rows(l + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(l)
                    End If
                End If
            Next l
            Dim n3 As Integer = 0
            Dim 態 As Integer = Int(i / 9) - 1
            For n3 = 0 To 態
                ' The distance-1 check uses a strict < here and in the next two passes, so with i
                ' = 18 (bound 1) it never fires, because n3 + 1 is at least 1.
                If n3 + 1 < Int(i / 9) - 1 Then
                    If DataGridView2.Rows(n3).Cells(2).Value = DataGridView2.Rows(n3 + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(n3)
                    End If
                End If
                If n3 + 2 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(n3).Cells(2).Value = DataGridView2.Rows(n3 + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(n3)
                    End If
                End If
                If n3 + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(n3).Cells(2).Value = DataGridView2.Rows(n3 + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(n3)
                    End If
                End If
            Next n3

            Dim i3 As Integer = 0
            Dim 月 As Integer = Int(i / 10) - 1
            For i3 = 0 To 月
                If i3 + 1 < Int(i / 10) - 1 Then
                    If DataGridView2.Rows(i3).Cells(2).Value = DataGridView2.Rows(i3 + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(i3)
                    End If
                End If
                If i3 + 2 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(i3).Cells(2).Value = DataGridView2.Rows(i3 + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(i3)
                    End If
                End If
                If i3 + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(i3).Cells(2).Value = DataGridView2.Rows(i3 + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(i3)
                    End If
                End If
            Next i3

            Dim s As Integer = 0
            Dim k3 As Integer = Int(i / 11) - 1
            For s = 0 To k3
                If s + 1 < Int(i / 11) - 1 Then
                    If DataGridView2.Rows(s).Cells(2).Value = DataGridView2.Rows(s + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(s)
                    End If
                End If
                If s + 2 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(s).Cells(2).Value = DataGridView2.Rows(s + 2).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(s)
                    End If
                End If
                If s + 3 <= Int(i / 2) - 1 Then
                    If DataGridView2.Rows(s).Cells(2).Value = DataGridView2.Rows(s + 3).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(s)
                    End If
                End If
            Next s

            Dim 月w As Integer = 0
            Dim i3e As Integer = Int(i / 12) - 1
            For 月w = 0 To i3e
                ' Here the distance-2 and distance-3 checks sit inside the distance-1 guard, so
                ' nothing in this pass runs unless 月w + 1 < Int(i / 12) - 1; the first count that
                ' compares anything is i = 36 (bound 2, 月w = 0).
                If 月w + 1 < Int(i / 12) - 1 Then
                    If DataGridView2.Rows(月w).Cells(2).Value = DataGridView2.Rows(月w + 1).Cells(2).Value Then
                        DataGridView2.Rows.RemoveAt(月w)
                    End If
                    If 月w + 2 <= Int(i / 2) - 1 Then
                        If DataGridView2.Rows(月w).Cells(2).Value = DataGridView2.Rows(月w + 2).Cells(2).Value Then
                            DataGridView2.Rows.RemoveAt(月w)
                        End If
                    End If
                    If 月w + 3 <= Int(i / 2) - 1 Then
                        If DataGridView2.Rows(月w).Cells(2).Value = DataGridView2.Rows(月w + 3).Cells(2).Value Then
                            DataGridView2.Rows.RemoveAt(月w)
                        End If
                    End If
                End If


            Next 月w

            ' VB evaluates For bounds once, so rows removed inside these loops do not shrink the
            ' ranges; y < RowCount skips the indexes past the rows left. At 7 rows or fewer, x stops
            ' four rows from the end; otherwise it stops three rows from the end.
            If DataGridView2.Rows.Count <= 7 Then
                For x = 0 To DataGridView2.RowCount - 4
                    ' This inner bound is read again each time the y loop starts, so it reflects
                    ' removals made for earlier x.
                    For y = 1 To DataGridView2.RowCount - 3
                        ' y always restarts at 1, so x < y limits the comparison to rows below x.
                        If x < y AndAlso y < DataGridView2.RowCount Then
                            If DataGridView2.Rows(x).Cells(2).Value = DataGridView2.Rows(y).Cells(2).Value Then
                                ' Removing row x keeps the later copy; the y loop then goes on
                                ' comparing the row that moved up into x.
                                DataGridView2.Rows.RemoveAt(x)
                            End If
                        End If
                    Next y
                Next x
            Else
                For x = 0 To DataGridView2.RowCount - 3
                    For y = 1 To DataGridView2.RowCount - 2
                        If x < y AndAlso y < DataGridView2.RowCount Then

                            If DataGridView2.Rows(x).Cells(2).Value = DataGridView2.Rows(y).Cells(2).Value Then
                                DataGridView2.Rows.RemoveAt(x)
                            End If
                        End If
                    Next y
                Next x
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same order of steps as cmdNext_Click_1, moving to the first record.
    ''' </summary>
    Private Sub cmdFirst_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        BindingNavigatorMoveFirstItem.PerformClick()
        提供サービス表示.介護の種類()
        提供サービス表示.提供表示()
        提供サービス表示.公費給付表示()
        txtサービスコード_TextChanged(sender, e)
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Same order of steps as cmdNext_Click_1, moving to the previous record.
    ''' </summary>
    Private Sub cmdPrevious_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevious.Click
        BindingNavigatorMovePreviousItem.PerformClick()
        提供サービス表示.介護の種類()
        提供サービス表示.提供表示()
        提供サービス表示.公費給付表示()
        txtサービスコード_TextChanged(sender, e)
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Same order of steps as cmdNext_Click_1, moving to the last record.
    ''' </summary>
    Private Sub cmdLast_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        BindingNavigatorMoveLastItem.PerformClick()
        提供サービス表示.介護の種類()
        提供サービス表示.提供表示()
        提供サービス表示.公費給付表示()
        txtサービスコード_TextChanged(sender, e)
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists names whose reading starts with a character from タ to ド in よみ選択's ListBox1. The list
    ''' is cleared before filling, so each kana button replaces the previous list, and the popup is
    ''' placed 560 pixels right of and 100 below this form's top-left corner; the sibling buttons
    ''' step that offset by 20.
    ''' </summary>
    Private Sub tglタ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglタ.Click
        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 560, Me.Top + 100)
            Dim MODB As OleDbConnection  'MDBファイルに「接続」する
            Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
            Dim MODS As DataTable        'データアダプタの「テーブル」
            MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' Jet's LIKE takes a bracketed character range and, through OLE DB, % as the any-text
            ' wildcard; in katakana order the voiced forms such as ダ lie between タ and ド.
            MODT = New OleDbDataAdapter("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[タ-ド]%'", MODB)
            MODS = New DataTable
            ' Fill opens and closes the connection itself; the table holds only the 氏名 column, one
            ' row per matching record.
            MODT.Fill(MODS)
            よみ選択.ListBox1.Items.Clear()
            For i As Integer = 0 To MODS.Rows.Count - 1
                よみ選択.ListBox1.Items.Add(MODS(i)("氏名"))
                'rowsは行
                'columnsは列
                'cellは1つのマスを表す
            Next
        End With
    End Sub

    ''' <summary>
    ''' Same steps as tglタ_Click for readings from ナ to ノ, with the popup 580 pixels right.
    ''' </summary>
    Private Sub tglナ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglナ.Click
        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 580, Me.Top + 100)
            Dim MODB As OleDbConnection  'MDBファイルに「接続」する
            Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
            Dim MODS As DataTable        'データアダプタの「テーブル」
            MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            MODT = New OleDbDataAdapter("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ナ-ノ]%'", MODB)
            MODS = New DataTable
            MODT.Fill(MODS)
            よみ選択.ListBox1.Items.Clear()
            For i As Integer = 0 To MODS.Rows.Count - 1
                よみ選択.ListBox1.Items.Add(MODS(i)("氏名"))
                'rowsは行
                'columnsは列
                'cellは1つのマスを表す
            Next
        End With
    End Sub

    ''' <summary>
    ''' Same steps as tglタ_Click for readings from ハ to ポ, with the popup 600 pixels right; ending
    ''' at ポ takes in the voiced and semi-voiced forms of that row.
    ''' </summary>
    Private Sub tglハ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglハ.Click
        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 600, Me.Top + 100)
            Dim MODB As OleDbConnection  'MDBファイルに「接続」する
            Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
            Dim MODS As DataTable        'データアダプタの「テーブル」
            MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            MODT = New OleDbDataAdapter("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ハ-ポ]%'", MODB)
            MODS = New DataTable
            MODT.Fill(MODS)
            よみ選択.ListBox1.Items.Clear()
            For i As Integer = 0 To MODS.Rows.Count - 1
                よみ選択.ListBox1.Items.Add(MODS(i)("氏名"))
                'rowsは行
                'columnsは列
                'cellは1つのマスを表す
            Next
        End With
    End Sub

    ''' <summary>
    ''' Same steps as tglタ_Click for readings from マ to モ, with the popup 620 pixels right.
    ''' </summary>
    Private Sub tglマ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglマ.Click
        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 620, Me.Top + 100)
            Dim MODB As OleDbConnection  'MDBファイルに「接続」する
            Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
            Dim MODS As DataTable        'データアダプタの「テーブル」
            MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            MODT = New OleDbDataAdapter("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[マ-モ]%'", MODB)
            MODS = New DataTable
            MODT.Fill(MODS)
            よみ選択.ListBox1.Items.Clear()
            For i As Integer = 0 To MODS.Rows.Count - 1
                よみ選択.ListBox1.Items.Add(MODS(i)("氏名"))
                'rowsは行
                'columnsは列
                'cellは1つのマスを表す
            Next
        End With
    End Sub

    ''' <summary>
    ''' Same steps as tglタ_Click for readings from ヤ to ヨ, with the popup 640 pixels right.
    ''' </summary>
    Private Sub tglヤ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglヤ.Click
        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 640, Me.Top + 100)
            Dim MODB As OleDbConnection  'MDBファイルに「接続」する
            Dim MODT As OleDbDataAdapter 'MDBファイル内のテーブル「データアダプタ」
            Dim MODS As DataTable        'データアダプタの「テーブル」
            MODB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            MODT = New OleDbDataAdapter("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ヤ-ヨ]%'", MODB)
            MODS = New DataTable
            MODT.Fill(MODS)
            よみ選択.ListBox1.Items.Clear()
            For i As Integer = 0 To MODS.Rows.Count - 1
                よみ選択.ListBox1.Items.Add(MODS(i)("氏名"))
                'rowsは行
                'columnsは列
                'cellは1つのマスを表す
            Next
        End With
    End Sub

End Class
