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

		If objCom Is Nothing Then Exit Sub
		Try
			If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
				If force Then
					' force drops the whole count at once; otherwise only one reference is
					' released.
					intRet = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
				Else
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
			objCom = Nothing
		End Try
	End Sub

#Region "ヘルプファイル設定"
#End Region

	''' <summary>
	''' ヘルプボタン押下イベント
	''' </summary>
	Private Sub cmdヘルプ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdヘルプ.Click
		Try
			Help.ShowHelp(Me, helpFileName)
		Catch ex As Exception
			MessageBox.Show("ヘルプファイルが見つかりません")
		End Try
	End Sub

End Class
