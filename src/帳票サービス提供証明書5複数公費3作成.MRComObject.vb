' Releases COM wrappers and clears the caller's variable. MRComObject drops one reference, or
' every reference when force is set; ComObjectRelease repeats the release until none remain and
' swallows errors. Both empty the ByRef variable in Finally, even after a failure.
Option Strict Off
Option Explicit On

Partial Module 帳票サービス提供証明書5複数公費3作成
	
	''' <summary>
	''' COMオブジェクトを安全にReleaseComObject
	''' </summary>
	''' <typeparam name="T">コンストレイントで参照型を限定</typeparam>
	''' <param name="objCom">実際はオブジェクトへの参照が返る</param>
	''' <param name="force">ReleaseComObjectかFinalReleaseComObject</param>
	Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
		'初期値null(C#でいうところのnull)または参照がCOMオブジェクトでない場合は例外
		If objCom Is Nothing Then Return
		Try
			' A non-COM object returns early, but Finally still empties the variable.
			If Not System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then Return
			'ReleaseComObjectかFinalReleaseComObjectか
			If force Then
				Dim iUn As Integer = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
			Else
				'retには残りの参照数が入る
				Dim iRet As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
			End If
		Finally
			objCom = Nothing
		End Try
	End Sub
	
	Private Sub ComObjectRelease(ByRef objCom As Object)
		Try
			Dim iRet As Integer
			If Not objCom Is Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
				'retには残りの参照数が入る
				Do
					' With a count of 2 this runs twice and stops at 0.
					iRet = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
				Loop Until iRet <= "0"
			End If
		Catch
		Finally
			objCom = Nothing
		End Try
	End Sub
End Module
