' Releases COM objects held by this report module and clears the caller's variable. MRComObject
' drops one reference, or all references when force is set. ComObjectRelease repeats single
' releases until the count reaches zero and ignores any error. Both take the object ByRef, so the
' caller's variable ends up Nothing.
Imports System.Runtime.InteropServices
Imports jp.or.mhlw.grosps.print
Imports System.Reflection
Imports jp.or.mhlw.grosps

Partial Module 帳票サービス提供証明書6複数公費2作成

   ''' <summary>
   ''' COMオブジェクト解放処理
   ''' </summary>
   ''' <typeparam name="T">COMオブジェクトの型</typeparam>
   ''' <param name="objCom">COMオブジェクト</param>
   ''' <param name="force">強制破棄フラグ</param>
   Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                                          Optional force As Boolean = False)
       ' A Nothing argument returns at once without calling the COM interop runtime.
       If objCom Is Nothing Then
           Return
       End If
       Try
           If Marshal.IsComObject(objCom) Then
               ' With force, FinalReleaseComObject drops the wrapper's count to zero in one call;
               ' otherwise only one reference is released.
               If force Then
                   ' COMオブジェクトの強制破棄
                   Dim releaseCount As Integer = Marshal.FinalReleaseComObject(objCom)
               Else
                   ' COMオブジェクトの破棄
                   Dim releaseCount As Integer = Marshal.ReleaseComObject(objCom)
               End If
           End If
       Finally
           ' Runs even if the release throws, so the caller never keeps a reference to a released
           ' object.
           objCom = Nothing
       End Try
   End Sub

   Private Sub ComObjectRelease(ByRef objCom As Object)
       Try
           '参照カウントが0になるまで解放処理
           Dim i As Integer

           ' i is 1 only for a live COM object; for Nothing or an ordinary .NET object the release
           ' loop is skipped.
           If objCom Is Nothing OrElse Not System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
               i = 0
           Else
               i = 1
           End If

           Dim j As Integer
           If i Then
               Do
                   ' ReleaseComObject returns the remaining count, so a count of 3 takes three
                   ' passes (2, 1, 0).
                   j = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                   '解放出来なくなったら終了
               Loop While j > "0"
           End If

       Catch
       Finally
           ' Any error from releasing has already been discarded by the empty Catch, and the
           ' caller's variable is still cleared.
           objCom = Nothing
       End Try
   End Sub


End Module
