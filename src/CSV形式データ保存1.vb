' Exports care-benefit billing data to Shift_JIS CSV files for the person shown on the service
' follow-up form. Loading copies that form's number, month and name, runs the 新規保存/更新保存 calls,
' fills the dataset tables, and then sets SW so the Paint handler draws the Label1 caption. The
' save button acts on the selected tab. Tab 0 writes two whole-table files under My Documents,
' while tab 1 writes seven files filtered by insured number under the startup folder and has Excel
' stack them into one CSV named for that person. CSVファイル保存 performs each table export, and
' MRComObject releases the Excel objects afterwards.
Partial Public Class CSV形式データ保存1
	Inherits System.Windows.Forms.Form

	'**********************************************
	' 各ボタン押下処理	
	'**********************************************

	''' <summary>
	''' ビジネスオブジェクトの解放
	''' </summary>
	''' <typeparam name="T">オブジェクトタイプ</typeparam>
	''' <param name="objCom">Object</param>
	''' <param name="force">解放フラグ true:強制解放</param>
	Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
		Dim intRet As Integer

		' Because this exit comes before the Try, a Nothing argument returns at once and nothing
		' is touched.
		If objCom Is Nothing Then Exit Sub
		Try
			' A non-COM object is not released, but Finally still clears the caller's variable.
			If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
				If force Then
					' force drops the whole count at once; otherwise only one reference is
					' released.
					intRet = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
				Else
					' This drops one reference, so the COM object stays alive while other
					' references held through the same wrapper remain.
					intRet = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
				End If
			End If
		Finally
			' objCom is ByRef, so the caller's variable is cleared even if the release throws.
			objCom = Nothing
		End Try

	End Sub

	''' <summary>
	''' comオブジェクト開放
	''' </summary>
	''' <param name="objCom">オブジェクト</param>
	Private Sub ComObjectRelease(ByRef objCom As Object)
		Dim intRet As Integer
		Try
			If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
				Do ' 参照カウントが 0 になるまで
					' ReleaseComObject returns the wrapper's remaining reference count, so the
					' loop repeats until every reference held through this wrapper is dropped.
					intRet = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
				Loop Until intRet <= "0"
			End If
		Catch

		Finally
			' The empty Catch swallows any release error, and the variable is still cleared here.
			objCom = Nothing
		End Try
	End Sub

	''' <summary>
	''' 開く前の処理 : 表示中の利用者・実施年月のCSV形式データを作成し、各テーブルを読み込みます。
	''' </summary>
	Private Sub CSV形式データ保存1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		整理番号.Text = 提供サービス_実績フォロー.txt整理番号.Text
		実施年月.Text = 提供サービス_実績フォロー.cbo実施年月.Text
		氏名.Text = 提供サービス_実績フォロー.氏名.Text

		'CSV形式データの作成(介護給付)
		介護給付費請求書情報保存.新規保存()
		介護給付費請求書情報保存.更新保存()
		介護給付費請求書別紙情報保存.新規保存()
		介護給付費請求書別紙情報保存.更新保存()
		基本情報保存.新規保存()
		明細情報保存.新規保存()
		集計情報保存.新規保存()
		食事費用情報保存.新規保存()
		食事費用情報保存.更新保存()
		社会福祉法人軽減額情報保存.新規保存()
		社会福祉法人軽減額情報保存.更新保存()
		特定診療_特別療養費情報保存.新規保存()
		特定診療_特別療養費情報保存.更新保存()
		緊急時施設療養情報保存.新規保存()
		緊急時施設療養情報保存.更新保存()

		' Filling runs after the 保存 calls above, so any rows those calls wrote to these tables are
		' part of what the dataset loads.
		Me.介護給付費請求書情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書情報)
		Me.介護給付費請求書別紙情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報)
		Me.基本情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.基本情報)
		Me.明細情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.明細情報)
		Me.集計情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.集計情報)
		Me.社会福祉法人軽減額情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報)
		Me.特定入所者介護サービス費用情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.特定入所者介護サービス費用情報)
		Me.緊急時施設療養情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)
		Me.特定診療費_特別療養費情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

		' With SW True, the Paint handler draws the caption instead of clearing the form, and
		' Refresh repaints immediately so the caption appears.
		SW = True
		Me.Refresh()
	End Sub

	''' <summary>
	''' cmd保存_Click : CSV形式で保存ボタンがクリック
	''' </summary>
	Private Sub cmd保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd保存.Click
		'請求書情報
		If TabControl1.SelectedIndex = 0 Then
			Dim msgret As Integer

			' The wait cursor is set before the dialog. Cancel resets it itself, and the Ok path
			' relies on the reset at the end of the handler.
			Me.Cursor = Cursors.WaitCursor          ''#カーソルを待機カーソルへ
			Dim SaveDirectry As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "CSVファイル\"
			' The folder is created before the user confirms, so it exists even after Cancel.
			If System.IO.Directory.Exists(SaveDirectry) = False Then    ''#CSVファイル用ディレクトリ存在チェック
				System.IO.Directory.CreateDirectory(SaveDirectry)
			End If

			msgret = MsgBox("表示中のデータをCSV形式のファイルに保存します。", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "CSV形式に保存")    ''#MsgBox保存してよいのか聞く
			Select Case msgret
				Case MsgBoxResult.Ok
					' Like "1*" matches any code starting with 1. If no prefix matches, nothing is
					' written, but the message after the Select still appears.
					If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" Or _
						提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or _
					提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then
						' Passing Nothing adds no parameter, so the whole table is exported.
						CSVファイル保存("SELECT * FROM 介護給付費請求書情報", Nothing, SaveDirectry & "介護給付費請求書情報.csv")
						CSVファイル保存("SELECT * FROM 介護給付費請求書別紙情報", Nothing, SaveDirectry & "介護給付費請求書別紙情報.csv")
					End If
				Case MsgBoxResult.Cancel
					Me.Cursor = Cursors.Default
					Exit Sub
			End Select
			MsgBox("関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & SaveDirectry)
		End If

		'明細書情報
		If TabControl1.SelectedIndex = 1 Then
			Dim msgret As Integer
			' This title becomes the merged file's name, so each insured number gets its own file.
			Dim dlgTitle As String = "介護給付費明細書情報(" & 利用者登録.txt被保険者番号.Text & ")"

			Me.Cursor = Cursors.WaitCursor          ''#カーソルを待機カーソルへ
			' The merge below reopens the seven exports by path, so all of them must be written to
			' this one folder.
			Dim SaveDirectry As String = System.Windows.Forms.Application.StartupPath & "\CSVファイル\"
			If System.IO.Directory.Exists(SaveDirectry) = False Then    ''#CSVファイル用ディレクトリ存在チェック
				System.IO.Directory.CreateDirectory(SaveDirectry)
			End If

			msgret = MsgBox("表示中のデータをCSV形式のファイルに保存します。", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "CSV形式に保存")    ''#MsgBox保存してよいのか聞く
			Select Case msgret
				Case MsgBoxResult.Ok
					'#結合する順のテーブル(被保険者番号ごとにCSVファイルへ保存)
					Dim テーブル() As String = {"基本情報", "明細情報", "集計情報", "社会福祉法人軽減額情報", "特定入所者介護サービス費用情報", "緊急時施設療養情報", "特定診療費・特別療養費情報"}
					For Each テーブル名 As String In テーブル
						' The square brackets let a table name contain characters such as ・, and
						' the insured number fills the single ? placeholder.
						CSVファイル保存("SELECT * FROM [" & テーブル名 & "] WHERE 被保険者番号=?", 利用者登録.txt被保険者番号.Text, SaveDirectry & テーブル名 & ".csv")
					Next

					'#CSVデータをExcelワークブックに置き換えて保存する
					Dim ExcelApp As Microsoft.Office.Interop.Excel.Application                  ''#テンポラリ：EXCELアプリケーション変数
					Dim BookK As Microsoft.Office.Interop.Excel.Workbooks                       ''#テンボラリ：EXCELワークブック変数
					Dim BookNew As Microsoft.Office.Interop.Excel.Workbook                      ''#結合先の新規ワークブック
					Dim Book As Microsoft.Office.Interop.Excel.Workbook
					Dim time As Long

					' Excel is created late-bound from its ProgId, so Excel must be installed on
					' the machine.
					ExcelApp = CreateObject("Excel.Application")    ''#EXCELオブジェクト設定
					BookK = ExcelApp.Workbooks                                                  ''#ワークブックコレクションを取得
					ExcelApp.Visible = False

					BookNew = BookK.Add()                                                       ''#ワークブックに新規追加
					' time holds the next free row on the merged sheet. Excel rows start at 1.
					time = 1
					For Each テーブル名 As String In テーブル
						Book = BookK.Open(SaveDirectry & テーブル名 & ".csv")                    ''#EXCELワークブックをオープン
						Book.ActiveSheet.UsedRange.Copy(BookNew.ActiveSheet.Range("A" & time))
						' For example, row 1 plus a two-row block gives 3. An empty CSV still
						' reports a used range of A1 (one row), so it leaves one blank row.
						time += Book.ActiveSheet.UsedRange.Rows.Count
						' Closing with False discards Excel's changes, so the source CSV is left
						' as written.
						Book.Close(False)                                                       ''#データ記載済ワークブックをクローズする
						Book = Nothing
					Next

					' xlCSV writes only the active sheet, which holds all the stacked blocks.
					BookNew.SaveAs(SaveDirectry & dlgTitle, Microsoft.Office.Interop.Excel.XlFileFormat.xlCSV)    ''#CSV形式でブックを保存
					BookNew.Close(True)                                                         ''#ワークブックを閉じる
					MsgBox("関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & SaveDirectry)

					' The Workbooks collection is released before Quit, and the application object
					' after it.
					MRComObject(BookK, False)                                                   ''#EXCEL終了処理
					ExcelApp.Quit()
					MRComObject(ExcelApp, False)
				Case MsgBoxResult.Cancel
					Me.Cursor = Cursors.Default
					Exit Sub
			End Select
		End If

		' This line is reached on the Ok path of either tab, and also when the selected tab is
		' neither 0 nor 1.
		Me.Cursor = Cursors.Default                                                                     ''#カーソルを元に戻し処理を終了
	End Sub

	''' <summary>
	''' SQLで読み込んだレコードを、項目をカンマで区切ってShift_JISのCSVファイルに書き込みます。
	''' </summary>
	''' <param name="Sql">読み込むSQL(?は被保険者番号)</param>
	''' <param name="被保険者番号">?に渡す被保険者番号(Nothing:パラメータなし)</param>
	''' <param name="Save">保存ファイル名</param>
	Private Sub CSVファイル保存(ByVal Sql As String, ByVal 被保険者番号 As String, ByVal Save As String)
		Dim tmpstr As String
		' With append set to False, each call replaces the file. A query that returns no rows
		' still leaves an empty file.
		Using sr As New System.IO.StreamWriter(Save, False, System.Text.Encoding.GetEncoding("Shift_JIS"))    ''#ファイル保存ステリーム設定
		' Jet.OLEDB.4.0 is a 32-bit provider only, so the process must run as 32-bit for this
		' connection to open.
		Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
			Dim cm As New OleDb.OleDbCommand(Sql, cn)
			If 被保険者番号 IsNot Nothing Then
				' OleDb binds parameters by position and ignores this name.
				cm.Parameters.AddWithValue("@被保険者番号", 被保険者番号)
			End If
			cn.Open()
			Dim dr As OleDb.OleDbDataReader = cm.ExecuteReader()
			Do While dr.Read()
				''#項目を取得し、変数へ格納する
				tmpstr = dr(0) & ""
				For i As Integer = 1 To dr.FieldCount - 1
					tmpstr &= "," & dr(i)
				Next
				sr.WriteLine(tmpstr)                ''#テンポラリ変数へ格納データを書き込み
			Loop
			dr.Close()
			cn.Close()
		End Using
		sr.Close()              ''#ファイル閉じる
		End Using
	End Sub

	''' <summary>
	''' cmd閉じる_Click : 閉じるボタンがクリック
	''' </summary>
	Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
		Me.Close()
	End Sub

#Region "ヘルプファイル設定"
#End Region

	''' <summary>
	''' ヘルプボタン押下イベント
	''' </summary>
	Private Sub cmdヘルプ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdヘルプ.Click
		Try
			' Any exception from ShowHelp, whatever its cause, is reported as a missing help file.
			Help.ShowHelp(Me, helpFileName)
		Catch ex As Exception
			MessageBox.Show("ヘルプファイルが見つかりません")
		End Try
	End Sub

End Class
