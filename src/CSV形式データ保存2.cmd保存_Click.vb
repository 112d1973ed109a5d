' Exports billing data for the comprehensive care-prevention project from an Access database into
' Shift_JIS CSV files when the save button is clicked, and the selected tab decides what is
' written. On the first tab, whole-table rows are written to one CSV file in the user's Documents
' folder. On the second tab, four tables filtered by the insured number on the 利用者登録 form are
' written to four CSV files under the application folder. Excel then reopens those four files in
' order, stacks their rows into one new workbook, and saves it as a single CSV named after that
' insured number. Both tabs follow the same sequence: set the wait cursor, make sure the folder
' exists, and ask for OK or Cancel before anything is written.
Partial Public Class CSV形式データ保存2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cmd保存_Click : CSV形式で保存ボタンがクリック
    ''' </summary>
    Private Sub cmd保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd保存.Click
        '明細書発行
        If TabControl1.SelectedIndex = 0 Then
            ' Holds the MsgBox result, and Select Case compares it with the MsgBoxResult values.
            ' Any answer other than OK or Cancel cannot come back from an OkCancel box.
            Dim msgret As Integer
            ' The title embeds the insured number typed on the 利用者登録 form. For example, number
            ' 1234567890 gives "介護予防日常生活支援総合事業請求書情報(1234567890)".
            Dim dlgTitle As String = "介護予防日常生活支援総合事業請求書情報(" & 利用者登録.txt被保険者番号.Text & ")"

            ' The wait cursor is set before the dialog, so every exit path must reset it. Cancel
            ' resets it in its own Case, and OK reaches the reset at the end of the Sub.
            Me.Cursor = Cursors.WaitCursor          ''#カーソルを待機カーソルへ
            ' The first tab saves under the user's Documents folder, but the second tab uses the
            ' executable's folder, so the two tabs write to different CSVファイル directories.
            Dim SaveDirectry As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "CSVファイル\"
            ' The directory is created before the confirmation dialog, so it exists afterwards
            ' even if the user cancels.
            If System.IO.Directory.Exists(SaveDirectry) = False Then    ''#CSVファイル用ディレクトリ存在チェック
                System.IO.Directory.CreateDirectory(SaveDirectry)
            End If

            ' Nothing has been written yet. Choosing Cancel leaves any earlier CSV file untouched.
            msgret = MsgBox("表示中のデータをCSV形式のファイルに保存します。", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "CSV形式に保存")    ''#MsgBox保存してよいのか聞く
            Select Case msgret
                Case MsgBoxResult.Ok
                    ' This fixed name has no insured number in it, so every export from this tab
                    ' replaces the same file.
                    Dim Save As String = SaveDirectry & "介護予防・日常生活支援総合事業請求書情報.csv"                   ''#保存ファイル名
                    Dim tmpstr As String            ''#サービス提供テーブルでは文字列のうまい結合手法ができれば良かったのですが、
                    ' Like with a trailing * is a prefix test. "1*" matches any code that starts
                    ' with 1, such as 11 or 15, and "A*" matches A2 as well as AF codes. An empty
                    ' or non-matching code skips the whole export, but the completion message
                    ' below is still shown.
                    If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" Or _
                        提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or _
                    提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A*" Then
                    ' Append is False, so the file is truncated and rewritten on each save.
                    ' Shift_JIS keeps the Japanese text readable by tools that expect that
                    ' encoding.
                    Using sr As New System.IO.StreamWriter(Save, False, System.Text.Encoding.GetEncoding("Shift_JIS"))    ''#ファイル保存ステリーム設定
                    ' The connection is opened with the Jet 4.0 OLE DB provider against a fixed
                    ' database path. Each export block below opens its own connection to the same
                    ' file.
                    Using cn介護予防総合事業請求書情報 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        ' This query has no WHERE clause, so every row in the table is exported,
                        ' whatever the insured number.
                        Dim cm介護予防総合事業請求書情報 As New OleDb.OleDbCommand("SELECT * FROM 介護予防日常生活支援総合事業請求書情報", cn介護予防総合事業請求書情報) ''##テーブル介護予防日常生活支援総合事業請求書情報
                        ' The connection must be open before ExecuteReader. The reader then keeps
                        ' it busy until the reader is closed.
                        cn介護予防総合事業請求書情報.Open()
                        ' A forward-only reader streams the rows, so the file is written one row
                        ' at a time rather than loaded into memory first.
                        Dim dr介護予防総合事業請求書情報 As OleDb.OleDbDataReader = cm介護予防総合事業請求書情報.ExecuteReader()       ''##介護予防日常生活支援総合事業請求書情報DBコマンド実行
                        ' Each Read moves to the next row, and the loop writes one CSV line per
                        ' row. An empty table produces an empty file.
                        Do While dr介護予防総合事業請求書情報.Read()
                            ''#項目を取得し、変数へ格納する（最後)
                            tmpstr = dr介護予防総合事業請求書情報("交換情報識別番号") & ","
                            ' Column order here fixes the CSV column order. Reordering these lines
                            ' changes the file layout that readers of the CSV depend on.
                            tmpstr &= dr介護予防総合事業請求書情報("サービス提供年月") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("事業所番号") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("保険_公費等区分コード") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("法別番号") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("請求情報区分コード") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用件数") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用単位数") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用費用合計") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用事業費請求額") & ","
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用公費請求額") & ","
                            ' The last field has no trailing comma, so each line has exactly one
                            ' fewer comma than fields, which is 11 commas for these 12 columns.
                            ' Values are joined without quoting, so a value containing a comma
                            ' would shift the later columns.
                            tmpstr &= dr介護予防総合事業請求書情報("サービス費用利用者負担")
                            ' WriteLine ends each record with the writer's newline, which is CR+LF
                            ' by default on Windows.
                            sr.WriteLine(tmpstr)                                                                            ''#テンポラリ変数へ格納データを書き込み
                        Loop
                        ' The reader is closed before the connection, the order the connection
                        ' needs to be released cleanly.
                        dr介護予防総合事業請求書情報.Close()
                        cn介護予防総合事業請求書情報.Close()
                    End Using
                    ' The explicit Close flushes the buffered text to disk here, and End Using
                    ' disposes the writer again afterwards.
                    sr.Close()              ''#ファイル閉じる
                    End Using
                    End If              ''#(個別のサービスは作成ポリシーにより存在しない)
                ' Cancel resets the cursor and leaves the Sub at once, so the success message and
                ' the code below are skipped.
                Case MsgBoxResult.Cancel
                    Me.Cursor = Cursors.Default
                    Exit Sub
            End Select
            ' This runs whenever OK was chosen on this tab, even when the service-code test above
            ' wrote nothing.
            MsgBox("関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & SaveDirectry)
        End If

        '総合事業_介護予防ケアマネジメント
        If TabControl1.SelectedIndex = 1 Then
            ' The second tab repeats the same confirm-then-export pattern, with its own local
            ' variables in this If block.
            Dim msgret As Integer
            ' Unlike on the first tab, this title is used below as the base name of the merged
            ' output file.
            Dim dlgTitle As String = "介護予防日常生活支援総合事業請求書情報(" & 利用者登録.txt被保険者番号.Text & ")"

            ' As on the first tab, the cursor is reset either in the Cancel case or at the end of
            ' the Sub.
            Me.Cursor = Cursors.WaitCursor          ''#カーソルを待機カーソルへ
            ' StartupPath is the folder of the running executable, so these files go beside the
            ' program, not into the user's Documents.
            Dim SaveDirectry As String = System.Windows.Forms.Application.StartupPath & "\CSVファイル\"

            If System.IO.Directory.Exists(SaveDirectry) = False Then    ''#CSVファイル用ディレクトリ存在チェック
                System.IO.Directory.CreateDirectory(SaveDirectry)
            End If

            ' All four intermediate files and the merged file are written only after OK.
            msgret = MsgBox("表示中のデータをCSV形式のファイルに保存します。", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "CSV形式に保存")    ''#MsgBox保存してよいのか聞く
            Select Case msgret
                Case MsgBoxResult.Ok
                    ' The four intermediate file names are fixed and shared by every insured
                    ' person, so each export overwrites the previous one. Only the merged file
                    ' below carries the insured number.
                    Dim Save1 As String = SaveDirectry & "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)基本情報.csv"                ''#保存ファイル名1
                    Dim Save2 As String = SaveDirectry & "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)明細情報.csv"               ''#保存ファイル名2
                    Dim Save2At As String = SaveDirectry & "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)明細情報(住所地特例).csv"     ''#保存ファイル名2At
                    Dim Save3 As String = SaveDirectry & "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)集計情報.csv"               ''#保存ファイル名3
                    ' This is the title plus ".csv", the same base name that SaveAs uses at the
                    ' end.
                    Dim SaveK As String = SaveDirectry & dlgTitle & ".csv"                                                              ''#結合データ保存ファイル名
                    Dim Book1Name As String
                    Dim Book2Name As String
                    Dim Book2AtName As String
                    Dim Book3Name As String
                    ' Tracks the next empty row in the merged sheet. It starts at 1 and grows by
                    ' each pasted block's row count.
                    Dim time As Long
                    Dim Book1 As Microsoft.Office.Interop.Excel.Workbook
                    Dim Book2 As Microsoft.Office.Interop.Excel.Workbook
                    Dim Book2At As Microsoft.Office.Interop.Excel.Workbook
                    Dim Book3 As Microsoft.Office.Interop.Excel.Workbook

                    Dim tmpstr As String            ''#サービス提供テーブルでは文字列のうまい結合手法ができれば良かったのですが、
                    ' Only service codes that begin with AF are exported from this tab. For
                    ' example, "AF1111" matches, while "A21111" or an empty code skips everything
                    ' up to the matching End If without any message.
                    If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then
                        '#「介護予防・日常生活支援総合事業(介護予防ケアマネジメント)_基本情報」
                        Using sr As New System.IO.StreamWriter(Save1, False, System.Text.Encoding.GetEncoding("Shift_JIS"))      ''#ファイル保存ステリーム設定
                        ' Each of the four blocks opens and closes its own connection in turn, so
                        ' at most one connection is open at a time.
                        Using cn総合事業_介護予防ケアマネジメント_基本情報 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' The ? placeholder restricts the rows to the insured number currently
                            ' shown on the 利用者登録 form.
                            Dim cm総合事業_介護予防ケアマネジメント_基本情報 As New OleDb.OleDbCommand("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 WHERE 被保険者番号=?", cn総合事業_介護予防ケアマネジメント_基本情報) ''##テーブル介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報
                            ' OleDb binds parameters by position to the ? marks, so the "@" name
                            ' is only a label. The value is passed as the text box string exactly
                            ' as typed.
                            cm総合事業_介護予防ケアマネジメント_基本情報.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
                            cn総合事業_介護予防ケアマネジメント_基本情報.Open()
                            ' No matching rows means the reader returns nothing and the CSV file
                            ' is created empty.
                            Dim dr総合事業_介護予防ケアマネジメント_基本情報 As OleDb.OleDbDataReader = cm総合事業_介護予防ケアマネジメント_基本情報.ExecuteReader()       ''##介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DBコマンド実行
                            Do While dr総合事業_介護予防ケアマネジメント_基本情報.Read()
                                ''#項目を取得し、変数へ格納する（最後)
                                tmpstr = dr総合事業_介護予防ケアマネジメント_基本情報("交換情報識別番号") & ","
                                ' The fields appear in the table's record layout order. Adding or
                                ' removing a line changes the column count of every row in this
                                ' file.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("レコード種別コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("サービス提供年月") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("事業所番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("証記載保険所番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("被保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費1負担者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費1受給者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費2負担者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費2受給者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費3負担者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費3受給者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("生年月日") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("性別コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("要介護状態区分コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("級措置入所者特例コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("認定有効期間_開始") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("認定有効期間_終了") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("居宅サービス計画作成区分コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("居宅サービス計画事業所番号_居宅介護支援事業所") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("開始年月日") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("中止年月日") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("中止理由・入所前の状況コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("入所_院年月日") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("退所_院年月日") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("入所_院実日数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("外泊日数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("退所_院後の状態コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("保険給付率") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費1給付率") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費2給付率") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("公費3給付率") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業利用者負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業緊急時施設療養費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業特定診療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報事業特定入所者介護サービス費等請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1緊急時施設療養費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1特定診療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費1特定入所者介護サービス費等請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2緊急時施設療養費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2特定診療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費2特定入所者介護サービス費等請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3緊急時施設療養費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3特定診療費請求額") & ","
                                ' The final column has no trailing comma, which keeps the column
                                ' count equal to the number of fields read.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_基本情報("合計情報公費3特定入所者介護サービス費等請求額")
                                ' One line is written for each matching row of the
                                ' basic-information table.
                                sr.WriteLine(tmpstr)                                                                            ''#テンポラリ変数へ格納データを書き込み
                            Loop
                            ' The reader is closed before the connection, as in every block here.
                            dr総合事業_介護予防ケアマネジメント_基本情報.Close()
                            cn総合事業_介護予防ケアマネジメント_基本情報.Close()
                        End Using
                        ' The first file must be fully flushed and closed before Excel opens it
                        ' later, and Close guarantees that.
                        sr.Close()
                        End Using

                        '#「介護予防・日常生活支援総合事業(介護予防ケアマネジメント)_明細情報」
                        Using sr2 As New System.IO.StreamWriter(Save2, False, System.Text.Encoding.GetEncoding("Shift_JIS"))      ''#ファイル保存ステリーム設定
                        Using cn総合事業_介護予防ケアマネジメント_明細情報 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' This table name uses 事業拡大 rather than 総合事業. The code queries it
                            ' exactly as written.
                            Dim cm総合事業_介護予防ケアマネジメント_明細情報 As New OleDb.OleDbCommand("SELECT * FROM 介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報 WHERE 被保険者番号=?", cn総合事業_介護予防ケアマネジメント_明細情報) ''##テーブル介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報
                            ' The detail rows are filtered by the same insured-number text, so all
                            ' four files describe the same person.
                            cm総合事業_介護予防ケアマネジメント_明細情報.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
                            cn総合事業_介護予防ケアマネジメント_明細情報.Open()
                            Dim dr総合事業_介護予防ケアマネジメント_明細情報 As OleDb.OleDbDataReader = cm総合事業_介護予防ケアマネジメント_明細情報.ExecuteReader()       ''##介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報DBコマンド実行
                            Do While dr総合事業_介護予防ケアマネジメント_明細情報.Read()
                                ''#項目を取得し、変数へ格納する（最後)
                                tmpstr = dr総合事業_介護予防ケアマネジメント_明細情報("交換情報識別番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("レコード種別コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("サービス提供年月") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("事業所番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("証記載保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("被保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("サービス種類コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("サービス項目コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費1対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費2対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費3対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費1対象サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費2対象サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("公費3対象サービス単位数") & ","
                                ' 摘要 is the last column of the detail layout and is written
                                ' without a trailing comma.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報("摘要")
                                sr2.WriteLine(tmpstr)                                                                            ''#テンポラリ変数へ格納データを書き込み
                            Loop
                            dr総合事業_介護予防ケアマネジメント_明細情報.Close()
                            cn総合事業_介護予防ケアマネジメント_明細情報.Close()
                        End Using
                        sr2.Close()
                        End Using

                        '#「介護予防・日常生活支援総合事業(介護予防ケアマネジメント)_明細情報(住所地特例)」
                        Using sr2At As New System.IO.StreamWriter(Save2At, False, System.Text.Encoding.GetEncoding("Shift_JIS"))      ''#ファイル保存ステリーム設定
                        Using cn総合事業_介護予防ケアマネジメント_明細情報At As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' This table has the detail columns plus one more, 施設所在保険者番号, so its
                            ' lines have one extra field.
                            Dim cm総合事業_介護予防ケアマネジメント_明細情報At As New OleDb.OleDbCommand("SELECT * FROM 介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報_住所地特例 WHERE 被保険者番号=?", cn総合事業_介護予防ケアマネジメント_明細情報At) ''##テーブル介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報住所地特例
                            cm総合事業_介護予防ケアマネジメント_明細情報At.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
                            cn総合事業_介護予防ケアマネジメント_明細情報At.Open()
                            Dim dr総合事業_介護予防ケアマネジメント_明細情報At As OleDb.OleDbDataReader = cm総合事業_介護予防ケアマネジメント_明細情報At.ExecuteReader()  ''##介護予防日常生活支援事業拡大_介護予防ケアマネジメント_明細情報住所地特例DBコマンド実行
                            Do While dr総合事業_介護予防ケアマネジメント_明細情報At.Read()
                                ''#項目を取得し、変数へ格納する（最後)
                                tmpstr = dr総合事業_介護予防ケアマネジメント_明細情報At("交換情報識別番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("レコード種別コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("サービス提供年月") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("事業所番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("証記載保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("被保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("サービス種類コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("サービス項目コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費1対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費2対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費3対象日数_回数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費1対象サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費2対象サービス単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("公費3対象サービス単位数") & ","
                                ' This is the extra column that distinguishes this layout from the
                                ' ordinary detail file, placed just before 摘要.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("施設所在保険者番号") & ","
                                ' The closing field again has no comma after it.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_明細情報At("摘要")
                                sr2At.WriteLine(tmpstr)                                                                            ''#テンポラリ変数へ格納データを書き込み
                            Loop
                            dr総合事業_介護予防ケアマネジメント_明細情報At.Close()
                            cn総合事業_介護予防ケアマネジメント_明細情報At.Close()
                        End Using
                        sr2At.Close()
                        End Using

                        '#「介護予防・日常生活支援総合事業(介護予防ケアマネジメント)_集計情報」
                        Using sr3 As New System.IO.StreamWriter(Save3, False, System.Text.Encoding.GetEncoding("Shift_JIS"))      ''#ファイル保存ステリーム設定
                        Using cn総合事業_介護予防ケアマネジメント_集計情報 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' The insured-number filter is applied to the summary table as well.
                            Dim cm総合事業_介護予防ケアマネジメント_集計情報 As New OleDb.OleDbCommand("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 WHERE 被保険者番号=?", cn総合事業_介護予防ケアマネジメント_集計情報) ''##テーブル介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報
                            cm総合事業_介護予防ケアマネジメント_集計情報.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
                            cn総合事業_介護予防ケアマネジメント_集計情報.Open()
                            Dim dr総合事業_介護予防ケアマネジメント_集計情報 As OleDb.OleDbDataReader = cm総合事業_介護予防ケアマネジメント_集計情報.ExecuteReader()       ''##介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DBコマンド実行
                            Do While dr総合事業_介護予防ケアマネジメント_集計情報.Read()
                                ''#項目を取得し、変数へ格納する（最後)
                                tmpstr = dr総合事業_介護予防ケアマネジメント_集計情報("交換情報識別番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("レコード種別コード") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("サービス提供年月") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("事業所番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("証記載保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("被保険者番号") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("サービス種類コード") & ","
                                ' From here the summary columns follow their table's layout.
                                ' Reordering them changes the merged file's layout.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("サービス実日数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("計画単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("限度額管理対象単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("限度額管理対象外単位数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("短期入所計画日数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("短期入所実日数") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険単位数単価") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険利用者負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険分出来高医療費単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険分出来高医療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("保険分出来高医療費利用者負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1分出来高医療費単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1分出来高医療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費1分出来高医療費本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2分出来高医療費単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2分出来高医療費請求額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費2分出来高医療費本人負担額") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3分出来高医療費単位数合計") & ","
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3分出来高医療費請求額") & ","
                                ' The last summary field has no trailing comma.
                                tmpstr &= dr総合事業_介護予防ケアマネジメント_集計情報("公費3分出来高医療費本人負担額")
                                sr3.WriteLine(tmpstr)                                                                            ''#テンポラリ変数へ格納データを書き込み
                            Loop
                            dr総合事業_介護予防ケアマネジメント_集計情報.Close()
                            cn総合事業_介護予防ケアマネジメント_集計情報.Close()
                        End Using
                        ' All four files are closed at this point, which Excel needs before it
                        ' opens them.
                        sr3.Close()                 ''#保存ファイル書込みストリームを閉じる
                        End Using

                        '#CSVデータをExcelワークブックに置き換えて保存する
                        Dim clsid As New Guid("00024500-0000-0000-C000-000000000046")              ''#Excelアプリケーション起動用のCLSID
                        ' The Excel Application object owns every workbook opened below, so it
                        ' must be quit at the end or the process stays running.
                        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application                  ''#テンポラリ：EXCELアプリケーション変数
                        Dim BookK As Microsoft.Office.Interop.Excel.Workbooks                       ''#テンボラリ：EXCELワークブック変数
                        Dim BookNew As Microsoft.Office.Interop.Excel.Workbook                      ''#結合先の新規ワークブック

                        ' Excel is created late-bound from its ProgId, so Excel must be installed
                        ' on the machine. The returned Object is assigned to a typed variable
                        ' without a cast.
                        ExcelApp = CreateObject("Excel.Application")    ''#EXCELオブジェクト設定
                        ' All opens and adds go through this one Workbooks collection.
                        BookK = ExcelApp.Workbooks                                                  ''#ワークブックコレクションを取得
                        ' Excel runs hidden, so the user sees only the confirmation and completion
                        ' dialogs.
                        ExcelApp.Visible = False                                                    ''#EXCELアプリケーションを非表示(Task Managerからは終了不可)

                        ' The new workbook is the merge target, and its active sheet receives all
                        ' the pasted blocks.
                        BookNew = BookK.Add()                                                       ''#ワークブックに新規追加
                        ' Row 1 is the first paste position.
                        time = 1

                        '「総合事業_介護予防ケアマネジメント_基本情報」Textを挿入
                        Book1 = BookK.Open(Save1)                                                   ''#EXCELワークブックをオープン
                        ' UsedRange covers every non-empty cell, and Copy with a destination
                        ' pastes the block so its top-left cell lands in column A at the current
                        ' next-free row.
                        Book1.ActiveSheet.UsedRange.Copy(BookNew.ActiveSheet.Range("A" & time))
                        ' The next paste starts just below this block. For example, 1 basic row
                        ' moves time from 1 to 2, and 3 detail rows then move it from 2 to 5.
                        time += Book1.ActiveSheet.UsedRange.Rows.Count
                        ' Left with Len minus 4 drops the last four characters, the ".csv"
                        ' extension, from the workbook name. The result is prefixed with the
                        ' insured-number title.
                        Book1Name = dlgTitle & Strings.Left(Book1.Name, Len(Book1.Name) - 4)

                        ' Closing with False discards any change Excel made, so the intermediate
                        ' CSV on disk stays as written.
                        Book1.Close(False)                                                          ''#データ記載済ワークブックをクローズする
                        Book1 = Nothing

                        '「総合事業_介護予防ケアマネジメント_明細情報」Textを挿入 
                        Book2 = BookK.Open(Save2)                                                   ''#EXCELワークブックをオープン
                        Book2.ActiveSheet.UsedRange.Copy(BookNew.ActiveSheet.Range("A" & time))
                        ' This advances time past the detail rows so the 住所地特例 block does not
                        ' overwrite them.
                        time += Book2.ActiveSheet.UsedRange.Rows.Count
                        Book2Name = dlgTitle & Strings.Left(Book2.Name, Len(Book2.Name) - 4)

                        Book2.Close(False)                                                          ''#データ記載済ワークブックをクローズする
                        Book2 = Nothing

                        '「総合事業_介護予防ケアマネジメント_明細情報(住所地特例)」Textを挿入 
                        Book2At = BookK.Open(Save2At)                                                   ''#EXCELワークブックをオープン
                        Book2At.ActiveSheet.UsedRange.Copy(BookNew.ActiveSheet.Range("A" & time))
                        ' This advances time past the 住所地特例 rows before the summary block.
                        time += Book2At.ActiveSheet.UsedRange.Rows.Count
                        Book2AtName = dlgTitle & Strings.Left(Book2At.Name, Len(Book2At.Name) - 4)

                        Book2At.Close(False)                                                          ''#データ記載済ワークブックをクローズする
                        Book2At = Nothing

                        '「総合事業_介護予防ケアマネジメント_集計情報」Textを挿入
                        Book3 = BookK.Open(Save3)                                                   ''#EXCELワークブックをオープン
                        Book3.ActiveSheet.UsedRange.Copy(BookNew.ActiveSheet.Range("A" & time))
                        ' After this, time points just past the last row of the merged sheet.
                        time += Book3.ActiveSheet.UsedRange.Rows.Count
                        ' The name is derived the same way as for the other three workbooks, and
                        ' this one starts from the summary file's name.
                        Book3Name = dlgTitle & Strings.Left(Book3.Name, Len(Book3.Name) - 4)

                        Book3.Close(False)                                                           ''#データ記載済ワークブックをクローズする
                        Book3 = Nothing

                        ' xlCSV writes only the active sheet, which here holds all four blocks
                        ' stacked. The file goes to the same folder with the title as its name.
                        BookNew.SaveAs(SaveDirectry & dlgTitle, Microsoft.Office.Interop.Excel.XlFileFormat.xlCSV)    ''#CSV形式でブックを保存
                        ' Closing with True asks Excel to save any pending changes to the workbook
                        ' before it closes.
                        BookNew.Close(True)                                                         ''#ワークブックを閉じる
                        ' The message is shown only when the AF branch produced the merged file.
                        MsgBox("関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & SaveDirectry)

                        ' The Workbooks collection is passed to MRComObject before Quit, and the
                        ' Application object after Quit.
                        MRComObject(BookK, False)                                                   ''#EXCEL終了処理
                        ' Quit ends the hidden Excel instance that was started by CreateObject
                        ' above.
                        ExcelApp.Quit()
                        ' The Application reference is handed to MRComObject after Quit, as the
                        ' final Excel cleanup step.
                        MRComObject(ExcelApp, False)
                    End If                '##サービス判定If文 終了
                ' On Cancel no file is written, no Excel instance is started, and the cursor is
                ' restored right away.
                Case MsgBoxResult.Cancel
                    Me.Cursor = Cursors.Default
                    Exit Sub
            End Select

        End If

        ' This is reached after OK on either tab, or when the selected tab is neither the first
        ' nor the second, and it restores the normal cursor.
        Me.Cursor = Cursors.Default                                                                     ''#カーソルを元に戻し処理を終了    
    End Sub

End Class
