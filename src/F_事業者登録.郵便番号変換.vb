' Handles events on the business registration form. Two buttons turn a postal code typed into a
' box into an address, and into a five-character SIGAI value from the ZIPJIS table in the .mdb
' database, which is read through the Jet OLE DB provider. Both lookups share the cache file
' Zip.txt, which is built from the comma-separated temp1 file only when it is absent and then
' scanned line by line. Tab changes hand off to 事業者登録表示 and the save buttons hand off to 事業者登録保存.
' A grid click copies one row into the detail boxes.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Data
Imports System.Data.OleDb

Partial Public Class F_事業者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path passed to Help.ShowHelp by cmdHelp_Click.
    ''' </summary>
    Private helpFileName As String

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these controls' events.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 事業所郵便番号 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtFax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt連絡先 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt所在地 As System.Windows.Forms.TextBox
    Friend WithEvents txt事業所番号 As System.Windows.Forms.TextBox
    Friend WithEvents 介護支援事業者DataGridView As System.Windows.Forms.DataGridView

    '====郵便番号変換1================================================
    Private Sub btn事業所住所変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn事業所住所変換.Click

        Dim lang As Integer = 0
        Dim a() As Char

        'Zipファイルを”C:\\Windows\temp\Zip.txt”　に書き出し
        If My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") Then
            'ファイルが存在したときの処理
        Else

            ' The cache is built only when Zip.txt is missing. Once it exists, edits to temp1 are
            ' not picked up until Zip.txt is deleted.
            Dim strTemp1 As String = System.IO.File.ReadAllText("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))

            ' Replacing each CRLF pair with a CR shrinks the string by one, so lang counts line
            ' breaks. A file of three CRLF-terminated lines gives 3, and a2(3) then holds four
            ' slots.
            lang = strTemp1.Length - strTemp1.Replace(vbCrLf, vbCr).Length

            Dim a2(lang) As String
            Dim ret As String = ""
            Dim rowCnt As Integer = 0

            Using parser As New TextFieldParser("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
                parser.TextFieldType = FieldType.Delimited
                parser.SetDelimiters(",")
                While Not parser.EndOfData
                    Try

                        '１行読み込み
                        Dim currentRow As String() = parser.ReadFields()
                        Dim currentField As String
                        Dim currentColumn As Integer = 0
                        Dim name = ""
                        '各項目の読み込み
                        For Each currentField In currentRow
                            ' Example: if column 2 is "1234567", column 7 is "AAA" and column 8 is
                            ' "BBB", the entry is "1234567 AAABBB". When column 8 equals the fixed
                            ' marker text it is dropped, leaving "1234567 AAA". All other columns
                            ' are ignored.
                            Select Case currentColumn
                                Case 2
                                    name += currentField + " "
                                Case 7
                                    name += currentField
                                Case 8
                                    If currentField <> "以下に掲載がない場合" Then
                                        name += currentField
                                    End If
                            End Select
                            currentColumn += 1
                        Next
                        ' Each parsed row takes the next slot. Slots never filled stay Nothing,
                        ' which Array.Sort places first and String.Join writes as empty.
                        a2(rowCnt) = name + vbCrLf
                        rowCnt += 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                End While
            End Using

            ' Each entry starts with its column-2 value, so sorting orders the lines by that
            ' value.
            System.Array.Sort(a2)
            ret = String.Join("", a2)

            'ファイル書き込み
            System.IO.File.WriteAllText("C:\Windows\temp\Zip.txt", ret, System.Text.Encoding.GetEncoding("Shift_JIS"))

        End If

        ' Splitting on the single space written after column 2 makes res(0) that value and res(1)
        ' the text that followed it.
        a = " ".ToCharArray

        Dim sr As New System.IO.StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' The scan never stops early: every line is read, and the last matching line sets txt所在地.
        While sr.Peek() >= 0

            Dim str = sr.ReadLine()
            Dim res() As String
            res = str.Split(a)

            ' Left 3 plus Right 4 of the box text joins a code shown as "123-4567" into "1234567".
            ' That is compared with the first seven characters of the entry.
            If Strings.Left(事業所郵便番号.Text, 3) + Strings.Right(事業所郵便番号.Text, 4) = Strings.Left(res(0), 7) Then

                txt所在地.Text = res(1)

            End If

        End While

        'データベースへの接続定義
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'レコードセット定義及びデータの取得
        Dim da As New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", cn)
        ' OleDb binds "?" placeholders by position, so the parameter name has no effect; the box
        ' text is passed as it stands.
        da.SelectCommand.Parameters.AddWithValue("@YUBIN", 事業所郵便番号.Text)

        Dim dt As New DataTable
        ' Fill opens the connection and closes it again by itself.
        da.Fill(dt)

        ' With no ZIPJIS row both boxes keep their text. SIGAI is
        ' right-aligned to five characters: "0123" becomes " 0123" and "045" becomes "  045". Any
        ' other length gives an empty string.
        If dt.Rows.Count > 0 Then
            txt連絡先.Text = IIf(Len(dt(0).Item("SIGAI").ToString()) = 5, dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 4, " " & dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 3, "  " & dt(0).Item("SIGAI").ToString(), "")))
            txtFax.Text = IIf(Len(dt(0).Item("SIGAI").ToString()) = 5, dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 4, " " & dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 3, "  " & dt(0).Item("SIGAI").ToString(), "")))
        End If

        ' The reader stays open through the database query and is closed only here.
        sr.Close()

    End Sub


    '===================================================================================
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        ' Index 0 and indices above 7 call nothing. Indices 1 and 2 both call 表示１, and 3 to 7 call
        ' 表示2 to 表示6 in order.
        If TabControl1.SelectedIndex = 1 Then
            Call 事業者登録表示.表示１()
        End If
        If TabControl1.SelectedIndex = 2 Then
            Call 事業者登録表示.表示１()
        End If
        If TabControl1.SelectedIndex = 3 Then
            Call 事業者登録表示.表示2()
        End If
        If TabControl1.SelectedIndex = 4 Then
            Call 事業者登録表示.表示3()
        End If
        If TabControl1.SelectedIndex = 5 Then
            Call 事業者登録表示.表示4()
        End If
        If TabControl1.SelectedIndex = 6 Then
            Call 事業者登録表示.表示5()
        End If
        If TabControl1.SelectedIndex = 7 Then
            Call 事業者登録表示.表示6()
        End If

    End Sub

    ''' <summary>
    ''' Runs 保存1 and then 保存2; the same pair runs in the same order when the form is closed.
    ''' </summary>
    Private Sub cmdデータベース登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdデータベース登録.Click

        'データベース書き込み処理
        Call 事業者登録保存.保存1()
        Call 事業者登録保存.保存2()

    End Sub

    Private Sub txt事業所番号_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt事業所番号.TextChanged

        ' The length is checked on every change, so each keystroke past ten characters shows the
        ' message again. The text is left as typed.
        If Len(txt事業所番号.Text) > 10 Then

            MsgBox("「事業所番号」は、半角英数１０桁です。」", MsgBoxStyle.Information)

        End If

    End Sub

    Private Sub Timer1_Tick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick rewrites both status labels from the clock, so how often they refresh follows
        ' the timer interval.
        ToolStripStatusLabel2.Text = System.DateTime.Now.ToLongDateString()
        ToolStripStatusLabel3.Text = System.DateTime.Now.ToLongTimeString()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ' Any exception from ShowHelp, not only a missing file, ends in the same message.
        Try
            Help.ShowHelp(Me, Me.helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    '==========================================================================================
    Private Sub cmd閉じる_Click(sender As System.Object, e As System.EventArgs) Handles cmd閉じる.Click

        'データベース書き込み処理
        Call 事業者登録保存.保存1()
        Call 事業者登録保存.保存2()

        ' Close runs only after both saves return, so an exception in either one keeps the form
        ' open.
        Me.Close()

    End Sub

    '=========================================================================================
    Private Sub cmd利用者登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd利用者登録.Click

        利用者登録.Show()

    End Sub

    '====介護支援事業者住所========================================================
    Private Sub btn介護支援事業者郵便番号変換_Click(sender As System.Object, e As System.EventArgs) Handles btn介護支援事業者郵便番号変換.Click

        ' Same steps as btn事業所住所変換_Click, but it reads txt介護支援事業者郵便番号, writes txt介護支援事業者住所, and
        ' fills only txt介護支援事業者連絡先 from ZIPJIS. Both handlers share Zip.txt, so whichever button
        ' runs first builds it.
        Dim lang As Integer = 0
        Dim a() As Char

        'Zipファイルを”C:\\Windows\temp\Zip.txt”　に書き出し
        If My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") Then
            'ファイルが存在したときの処理
        Else

            Dim strTemp1 As String = System.IO.File.ReadAllText("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))

            lang = strTemp1.Length - strTemp1.Replace(vbCrLf, vbCr).Length

            Dim a2(lang) As String
            Dim ret As String = ""
            Dim rowCnt As Integer = 0

            Using parser As New TextFieldParser("C:\Windows\temp\temp1", System.Text.Encoding.GetEncoding("Shift_JIS"))
                parser.TextFieldType = FieldType.Delimited
                parser.SetDelimiters(",")
                While Not parser.EndOfData
                    Try

                        '１行読み込み
                        Dim currentRow As String() = parser.ReadFields()
                        Dim currentField As String
                        Dim currentColumn As Integer = 0
                        Dim name = ""
                        '各項目の読み込み
                        For Each currentField In currentRow
                            Select Case currentColumn
                                Case 2
                                    name += currentField + " "
                                Case 7
                                    name += currentField
                                Case 8
                                    If currentField <> "以下に掲載がない場合" Then
                                        name += currentField
                                    End If
                            End Select
                            currentColumn += 1
                        Next
                        a2(rowCnt) = name + vbCrLf
                        rowCnt += 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                End While
            End Using

            System.Array.Sort(a2)
            ret = String.Join("", a2)

            'ファイル書き込み
            System.IO.File.WriteAllText("C:\Windows\temp\Zip.txt", ret, System.Text.Encoding.GetEncoding("Shift_JIS"))

        End If

        a = " ".ToCharArray

        Dim sr As New System.IO.StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        While sr.Peek() >= 0

            Dim str = sr.ReadLine()
            Dim res() As String
            res = str.Split(a)

            ' Same Left 3 plus Right 4 match as the other lookup; the last matching line wins.
            If Strings.Left(txt介護支援事業者郵便番号.Text, 3) + Strings.Right(txt介護支援事業者郵便番号.Text, 4) = Strings.Left(res(0), 7) Then

                txt介護支援事業者住所.Text = res(1)

            End If

        End While

        'データベースへの接続定義
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'レコードセット定義及びデータの取得
        Dim da As New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", cn)
        da.SelectCommand.Parameters.AddWithValue("@YUBIN", txt介護支援事業者郵便番号.Text)

        Dim dt As New DataTable
        da.Fill(dt)

        ' As above, a missing ZIPJIS row leaves the box alone, and SIGAI is padded to five characters.
        If dt.Rows.Count > 0 Then txt介護支援事業者連絡先.Text = IIf(Len(dt(0).Item("SIGAI").ToString()) = 5, dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 4, " " & dt(0).Item("SIGAI").ToString(), IIf(Len(dt(0).Item("SIGAI").ToString()) = 3, "  " & dt(0).Item("SIGAI").ToString(), "")))

        ' Closed only after the query, as in the other lookup.
        sr.Close()

    End Sub

    Private Sub 介護支援事業者DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 介護支援事業者DataGridView.CellContentClick

        ' Every box reads the row of CurrentCell. Grid columns 0 to 7 must stay in the order of
        ' the eight boxes they fill.
        txt介護支援事業者整理番号.Text = 介護支援事業者DataGridView(0, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業所番号.Text = 介護支援事業者DataGridView(1, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業所名.Text = 介護支援事業者DataGridView(2, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業者郵便番号.Text = 介護支援事業者DataGridView(3, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業者住所.Text = 介護支援事業者DataGridView(4, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業者連絡先.Text = 介護支援事業者DataGridView(5, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txt介護支援事業所担当.Text = 介護支援事業者DataGridView(6, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString
        txtメールアドレス.Text = 介護支援事業者DataGridView(7, 介護支援事業者DataGridView.CurrentCell.RowIndex).Value.ToString

    End Sub

End Class
