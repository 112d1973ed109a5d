Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Public Class CSVファイル送信
    ''' <summary>
    ''' Set to True only at the end of the Load handler; the Paint handler reads it to choose
    ''' between drawing the Label1 text and clearing the form, so nothing is drawn if Load fails
    ''' before that point.
    ''' </summary>
    Dim SW As Boolean
    ''' <summary>
    ''' Used by cmdHelp_Click; the Load handler assigns the same path to HelpProvider1 as a separate
    ''' literal, so changing the location means editing both.
    ''' </summary>
    Dim helpFileName As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
    Private Sub CSVファイル送信_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adp As New OleDbDataAdapter("SELECT * FROM メールアドレス", cnn)
        Dim Dt As New DataTable
        Adp.Fill(Dt) '取得したレコードをDataTableに転送
        If Dt.Rows.Count > 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Exports the billing rows for the month picked on 提供サービス_実績フォロー to a CSV file in My
    ''' Documents, then fills the mail fields from the first Login row and composes the subject,
    ''' body and date. The CSV is fully written and closed before any control is filled.
    ''' </summary>
    Private Sub CSVファイル送信_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Sql As New OleDbDataAdapter("SELECT * FROM 介護給付費請求書情報 WHERE サービス提供年月=?", Cnn)
        ' Converts the era-style month text into a Western year-month key; for a text such as
        ' H27.04, Mid gives 27, adding 1988 gives 2015, Right gives 04, and the parameter becomes
        ' 201504. OleDb binds by position, so the name after @ is only a label.
        Sql.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CStr(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        Dim Dt As New DataTable 'DataTableのインスタンス化
        Sql.Fill(Dt) '取得したレコードをDataTableに転送
        ' The file name is fixed, so each load overwrites the previous export; the False append
        ' flag below makes the writer truncate rather than add.
        Dim file_name As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\介護給付費請求書情報.csv"
        Dim enc As Encoding = Encoding.GetEncoding("Shift_JIS")

        ' Shift_JIS is chosen above so the Japanese text stays readable to programs that expect
        ' that code page.
        Dim writer As New StreamWriter(file_name, False, enc) 'ファイル保存
        Dim StatementComma As String
        Dim c As Integer = Dt.Columns.Count
        ' Writes the header row from each column's Caption, using the same quoting rule as the
        ' data rows so the header and values stay aligned.
        For i As Integer = 0 To c - 1
            StatementComma = Dt.Columns(i).Caption
            ' A field is quoted when it holds a double quote, comma, CR or LF, or starts or ends
            ' with a space or tab; otherwise it is written as is. For example, a"b becomes "a""b"
            ' and ,x becomes ",x".
            If StatementComma.IndexOf(""""c) > -1 OrElse StatementComma.IndexOf(","c) > -1 _
            OrElse StatementComma.IndexOf(ControlChars.Cr) > -1 OrElse StatementComma.IndexOf(ControlChars.Lf) > -1 _
            OrElse StatementComma.StartsWith(" ") OrElse StatementComma.StartsWith(vbTab) _
            OrElse StatementComma.EndsWith(" ") OrElse StatementComma.EndsWith(vbTab) Then
                ' Inner quotes are doubled before wrapping, so a reader that follows the usual CSV
                ' rule recovers the original text.
                If StatementComma.IndexOf(""""c) > -1 Then
                    StatementComma = StatementComma.Replace("""", """""")
                End If
                StatementComma = """" + StatementComma + """"
            End If

            writer.Write(StatementComma)
            ' Commas go only between columns; when i reaches the last index c - 1 no separator is
            ' written, so no row ends with a trailing comma.
            If c - 1 > i Then
                writer.Write(","c)

            End If
        Next i
        writer.Write(vbCrLf)
        'レコードメイン
        For Each dRow As DataRow In Dt.Rows

            '各行について
            For i As Integer = 0 To c - 1


                '各列引き抜き
                StatementComma = dRow(i).ToString()
                ' Same quoting test as the header loop; a DBNull value turns into an empty string
                ' through ToString and is written as an empty field.
                If StatementComma.IndexOf(""""c) > -1 OrElse StatementComma.IndexOf(","c) > -1 _
                OrElse StatementComma.IndexOf(ControlChars.Cr) > -1 OrElse StatementComma.IndexOf(ControlChars.Lf) > -1 _
                OrElse StatementComma.StartsWith(" ") OrElse StatementComma.StartsWith(vbTab) _
                OrElse StatementComma.EndsWith(" ") OrElse StatementComma.EndsWith(vbTab) Then

                    If StatementComma.IndexOf(""""c) > -1 Then
                        StatementComma = StatementComma.Replace("""", """""")
                    End If
                    StatementComma = """" + StatementComma + """"
                End If
                writer.Write(StatementComma)
                If c - 1 > i Then
                    writer.Write(","c)

                End If
            Next i
            writer.Write(vbCrLf)

        Next dRow
        ' Closing flushes the buffered text to disk; if an exception occurs earlier in the loop
        ' the writer is never closed and the file can stay locked or be left partly written.
        writer.Close()
        送信元.Text = 利用者登録.居宅サービス業者事業所名.Text
        Dim AsstericksText As String = "*"
        ' Builds a line of asterisks for the signature frame. With a sender name of n characters
        ' the loop adds "**" n - 2 times after the first "*", giving 2n - 3 asterisks; a
        ' five-character name yields 7, and names of two characters or fewer yield a single "*".
        For i As Integer = 1 To Len(送信元.Text) - 2
            AsstericksText = AsstericksText + "**"
        Next i
        ' Only the first Login row is used; if the table is empty the mail fields keep their
        ' designer values.
        Dim adp1 As New OleDb.OleDbDataAdapter("SELECT * FROM Login", Cnn)
        Dim dataSet1 As New DataTable
        adp1.Fill(dataSet1)
        If dataSet1.Rows.Count > 0 Then
            SMTPサーバー.Text = dataSet1.Rows(0).Item("SMTP").ToString
            ユーザー名.Text = dataSet1.Rows(0).Item("ユーザー名").ToString
            送信元メールアドレス.Text = dataSet1.Rows(0).Item("送信元EMail").ToString
            パスワード.Text = dataSet1.Rows(0).Item("メールパスワード").ToString
            宛先.Text = dataSet1.Rows(0).Item("送信先").ToString
            txtEmailAddress.Text = dataSet1.Rows(0).Item("送信先EMail").ToString
        End If

        ' The radio button on 提供サービス_実績フォロー selects the document title used in the body and
        ' subject; the two branches are otherwise identical.
        If 提供サービス_実績フォロー.rdb日常生活支援総合事業.Checked = True Then
            メッセージ.Text = "「" + 提供サービス_実績フォロー.cbo実施年月.Text + "」分の「介護予防・日常生活支援総合事業費請求書情報」を本メールの添付資料としてお送り致します。ご査収下さい。" + vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                      AsstericksText + vbCrLf + 送信元.Text + vbCrLf + AsstericksText + vbCrLf + 送信元メールアドレス.Text
            件名.Text = "「介護予防・日常生活支援総合事業費請求書情報」送付の件"
            送信日.Text = "H" + CStr(Microsoft.VisualBasic.Left(Today, 4) - 1988) + "." + Mid(Today, 6, 2) + "." + Microsoft.VisualBasic.Right(CStr(Today), 2) + "(" + Microsoft.VisualBasic.Left(WeekdayName(Weekday(Today)), 1) + ")"
        Else
            メッセージ.Text = "「" + 提供サービス_実績フォロー.cbo実施年月.Text + "」分の「介護給付費請求書情報」を本メールの添付資料としてお送り致します。ご査収下さい。" + vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                      AsstericksText + vbCrLf + 送信元.Text + vbCrLf + AsstericksText + vbCrLf + 送信元メールアドレス.Text
            件名.Text = "「介護給付費請求書情報」送付の件"
            送信日.Text = "H" + CStr(Microsoft.VisualBasic.Left(Today, 4) - 1988) + "." + Mid(Today, 6, 2) + "." + Microsoft.VisualBasic.Right(CStr(Today), 2) + "(" + Microsoft.VisualBasic.Left(WeekdayName(Weekday(Today)), 1) + ")"
        End If


        ' Set before Refresh so the repaint that Refresh forces immediately goes through the
        ' drawing branch of the Paint handler.
        SW = True
        Me.Refresh()
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        HelpProvider1.SetShowHelp(Me, True)
    End Sub
    ''' <summary>
    ''' Draws Label1's text twice, first in dark gray at (128, 30) and then in blue at (124, 26), so
    ''' the gray copy shows 4 pixels right and down as a shadow. The font and brushes are disposed
    ''' here because each paint creates new ones.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)

        'フォントを作成
        Dim fnt As New Font("MS UI Gothic", 26, FontStyle.Bold Or FontStyle.Italic)

        'ブラシを作成
        Dim bsh As New SolidBrush(Color.DarkGray)
        Dim str As String = Me.Label1.Text
        Dim bsh2 As New SolidBrush(Color.Blue)

        '描画
        e.Graphics.DrawString(str, fnt, bsh, 128, 30)
        e.Graphics.DrawString(str, fnt, bsh2, 124, 26)
        fnt.Dispose()
        bsh.Dispose()
        bsh2.Dispose()

    End Sub

    ''' <summary>
    ''' Runs on every repaint; until Load has set SW, the client area is just filled with the
    ''' background color.
    ''' </summary>
    Private Sub CSVファイル送信_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If SW = True Then

            '   [Label1]を書きます
            Call 作成(e)

        Else
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub


    ''' <summary>
    ''' Saves the mail settings from the form back to the Login table and then closes the form. The
    ''' save runs only when Login has at least one row and the SMTP box is not empty; otherwise the
    ''' form closes without saving.
    ''' </summary>
    Private Sub cmd閉じる_Click(sender As Object, e As EventArgs) Handles cmd閉じる.Click
        Dim Cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'SMTPサーバー名が空欄であればデータの保存をしない
        Dim cmd As OleDbCommand
        ' The first row's Password value is read here and later used as the key of the UPDATE, so
        ' the update reaches the rows that share that value.
        Dim Adp As New OleDbDataAdapter("SELECT SMTP,Password FROM Login", Cnn)
        Dim Dt As New DataTable
        Adp.Fill(Dt) '取得したレコードをDataTableに転送
        If Dt.Rows.Count > 0 And SMTPサーバー.Text <> "" Then

            Using updateCnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    'コマンドオブジェクトを作成
                    cmd = updateCnn.CreateCommand

                    '接続を開く
                    updateCnn.Open()
                    'データの更新
                    cmd.CommandText = "UPDATE Login SET SMTP =?, " &
                                               "ユーザー名=?, " &
                                               "メールパスワード=?, " &
                                               "送信元EMail=?, " &
                                               "送信先=?, " &
                                               "送信先EMail=?" &
                              " WHERE Password=?"
                    ' These parameters must be added in the same order as the question marks in
                    ' the UPDATE text, because OleDb matches them by position, not by name.
                    cmd.Parameters.AddWithValue("@SMTP", SMTPサーバー.Text)
                    cmd.Parameters.AddWithValue("@ユーザー名", ユーザー名.Text)
                    cmd.Parameters.AddWithValue("@メールパスワード", パスワード.Text)
                    cmd.Parameters.AddWithValue("@送信元EMail", 送信元メールアドレス.Text)
                    cmd.Parameters.AddWithValue("@送信先", 宛先.Text)
                    cmd.Parameters.AddWithValue("@送信先EMail", txtEmailAddress.Text)
                    cmd.Parameters.AddWithValue("@Password", Dt.Rows(0).Item("Password").ToString)
                    'コマンドの実行（更新クエリー）
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    ' A failed update only shows the error message; execution continues to
                    ' Me.Close, so the form closes and the unsaved values are lost.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                End Try

            End Using

        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows an information message only; no mail is sent and the CSV written in Load is not used
    ''' here.
    ''' </summary>
    Private Sub cmdメール送信_Click(sender As Object, e As EventArgs) Handles cmdメール送信.Click
        MsgBox("「正規版」では、SMTPサーバー名、ユーザー名、パスワード及び国保連合会のメールアドレスを入力し、このボタンを押せば、本画面の内容で直接「国保連合会」へCSVファイルを送信できますが、" + vbCrLf + "「体験版」のため,本機能は割愛してあります。", MsgBoxStyle.Information, "送信")
    End Sub

    ''' <summary>
    ''' Lets the user pick a CSV file and puts its path in the first empty box among txt添付資料1 to
    ''' txt添付資料10.
    ''' </summary>
    Private Sub btnドキュメント_Click(sender As Object, e As EventArgs) Handles btnドキュメント.Click
        If txt添付資料1.Text.Length = 0 Then
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Else
            OpenFileDialog1.FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        OpenFileDialog1.DefaultExt = "docx"
        OpenFileDialog1.Filter = "CSVファイル|*.csv"
        OpenFileDialog1.Title = "ファイルを開く"
        ' Cancelling the dialog leaves every box as it was.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The checks run one after another, so a single pick cascades: once box 1 is filled,
            ' the next check sees box 1 filled and the rest empty and fills box 2, and so on up to
            ' box 10. Picking A with all boxes empty therefore first puts A in every box.
            If txt添付資料1.Text = "" And txt添付資料2.Text = "" And txt添付資料3.Text = "" And txt添付資料4.Text = "" And txt添付資料5.Text = "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料1.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text = "" And txt添付資料3.Text = "" And txt添付資料4.Text = "" And txt添付資料5.Text = "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料2.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text = "" And txt添付資料4.Text = "" And txt添付資料5.Text = "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料3.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text = "" And txt添付資料5.Text = "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料4.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text = "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料5.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text <> "" And txt添付資料6.Text = "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料6.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text <> "" And txt添付資料6.Text <> "" And txt添付資料7.Text = "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料7.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text <> "" And txt添付資料6.Text <> "" And txt添付資料7.Text <> "" And txt添付資料8.Text = "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料8.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text <> "" And txt添付資料6.Text <> "" And txt添付資料7.Text <> "" And txt添付資料8.Text <> "" And txt添付資料9.Text = "" And txt添付資料10.Text = "" Then
                txt添付資料9.Text = OpenFileDialog1.FileName
            End If
            If txt添付資料1.Text <> "" And txt添付資料2.Text <> "" And txt添付資料3.Text <> "" And txt添付資料4.Text <> "" And txt添付資料5.Text <> "" And txt添付資料6.Text <> "" And txt添付資料7.Text <> "" And txt添付資料8.Text <> "" And txt添付資料9.Text <> "" And txt添付資料10.Text = "" Then
                txt添付資料10.Text = OpenFileDialog1.FileName
            End If
            ' Undoes the cascade: when boxes k through 10 all hold the picked name, every box
            ' after k is cleared. Continuing the example, all ten hold A, so boxes 2 to 10 are
            ' cleared and only box 1 keeps A. With box 1 holding A and B picked next, boxes 2 to
            ' 10 become B and the check at box 2 leaves B only in box 2.
            If txt添付資料1.Text = OpenFileDialog1.FileName And txt添付資料2.Text = OpenFileDialog1.FileName And txt添付資料3.Text = OpenFileDialog1.FileName And txt添付資料4.Text = OpenFileDialog1.FileName And txt添付資料5.Text = OpenFileDialog1.FileName And txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料2.Text = ""
                txt添付資料3.Text = ""
                txt添付資料4.Text = ""
                txt添付資料5.Text = ""
                txt添付資料6.Text = ""
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料2.Text = OpenFileDialog1.FileName And txt添付資料3.Text = OpenFileDialog1.FileName And txt添付資料4.Text = OpenFileDialog1.FileName And txt添付資料5.Text = OpenFileDialog1.FileName And txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料3.Text = ""
                txt添付資料4.Text = ""
                txt添付資料5.Text = ""
                txt添付資料6.Text = ""
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料3.Text = OpenFileDialog1.FileName And txt添付資料4.Text = OpenFileDialog1.FileName And txt添付資料5.Text = OpenFileDialog1.FileName And txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料4.Text = ""
                txt添付資料5.Text = ""
                txt添付資料6.Text = ""
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料4.Text = OpenFileDialog1.FileName And txt添付資料5.Text = OpenFileDialog1.FileName And txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料5.Text = ""
                txt添付資料6.Text = ""
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料5.Text = OpenFileDialog1.FileName And txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料6.Text = ""
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料6.Text = OpenFileDialog1.FileName And txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料7.Text = ""
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料7.Text = OpenFileDialog1.FileName And txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料8.Text = ""
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料8.Text = OpenFileDialog1.FileName And txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料9.Text = ""
                txt添付資料10.Text = ""
            End If
            If txt添付資料9.Text = OpenFileDialog1.FileName And txt添付資料10.Text = OpenFileDialog1.FileName Then
                txt添付資料10.Text = ""
            End If
        End If
    End Sub

    Private Sub 担当者_DoubleClick(sender As Object, e As EventArgs) Handles 担当者.DoubleClick
        担当者_TextChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Checks the required mail fields in a fixed order: sender, sender address, SMTP server,
    ''' recipient, recipient address. Only the first empty one is reported, and focus moves to it;
    ''' when none are empty nothing happens. A double-click on 担当者 runs the same check.
    ''' </summary>
    Private Sub 担当者_TextChanged(sender As Object, e As EventArgs) Handles 担当者.TextChanged
        If 送信元.Text = "" Then
            MsgBox("送信元が空欄です。" & vbCrLf &
                   "他に空欄の箇所がないか確認し、担当者をクリックしてください。")
            送信元.Select()
        ElseIf 送信元メールアドレス.Text = "" Then
            MsgBox("送信元メールアドレスが空欄です" & vbCrLf &
                   "他に空欄の箇所がないか確認し、担当者をクリックしてください。")
            送信元メールアドレス.Select()
        ElseIf SMTPサーバー.Text = "" Then
            MsgBox("SMTPサーバー名が空欄です" & vbCrLf &
                   "他に空欄の箇所がないか確認し、担当者をクリックしてください。")
            SMTPサーバー.Select()
        ElseIf 宛先.Text = "" Then
            MsgBox("宛先が空欄です" & vbCrLf &
                   "他に空欄の箇所がないか確認し、担当者をクリックしてください。")
            宛先.Select()
        ElseIf txtEmailAddress.Text = "" Then
            MsgBox("宛先メールアドレスが空欄です" & vbCrLf &
                   "他に空欄の箇所がないか確認し、担当者をクリックしてください。")
            txtEmailAddress.Select()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the greeting form modally, so this form waits until that dialog is closed.
    ''' </summary>
    Private Sub btnあいさつ文_Click(sender As Object, e As EventArgs) Handles btnあいさつ文.Click
        あいさつ文.ShowDialog()
    End Sub

    ''' <summary>
    ''' Any exception from ShowHelp, not only a missing file, produces the same "help file not
    ''' found" message.
    ''' </summary>
    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Try
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub
End Class
