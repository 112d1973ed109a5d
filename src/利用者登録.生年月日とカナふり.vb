' Works out a person's age from a birth date typed with a Japanese era letter, fills in a kana
' reading for a name, and opens a birthday dialog on entry to the birth date box. When the birth
' date box loses focus, the M, T or S date is turned into a Western date, the Access database
' returns the calendar-year difference from now, and a month and day comparison turns that
' difference into a full age in lbl年齢. Pressing Enter in the name box asks Excel's GetPhonetic for
' a reading and puts it in よみ. The database connection is opened on every leave, even when the box
' is empty.
Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    Private Sub txt生年月日_Leave(sender As System.Object, e As System.EventArgs) Handles txt生年月日.Leave

        ' A new connection is opened on each leave of the box and is disposed by the Using block
        ' when the handler ends.
        Using accessCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" _
                                             & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        accessCon.Open()

        Dim sDate As String

        ' If the text is empty or starts with a letter other than M, T or S, lbl年齢 keeps its
        ' previous text.
        If txt生年月日.Text <> "" Then

            If Microsoft.VisualBasic.Left(txt生年月日.Text, 1) = "M" Then

                ' The text must be an era letter, a two-digit era year at positions 2-3, a
                ' separator at 4, a month at 5-6 or, as in T12/3/05, at 5 alone (Val stops at the
                ' "/"), and a day as the last two characters. Meiji year 1 is 1868, so "M45" gives
                ' 1912.
                sDate = CDbl(Mid(txt生年月日.Text, 2, 2)) + 1867 & "/" & Val(Mid(txt生年月日.Text, 5, 2)) & "/" & Microsoft.VisualBasic.Right(txt生年月日.Text, 2)
                ' DATEDIFF with 'yyyy' counts the year boundaries crossed, not whole years lived,
                ' so the checks below subtract one while this year's birthday has not yet come.
                Dim yearDiff As New OleDbDataAdapter("SELECT DATEDIFF('yyyy',?,Now())", accessCon)
                yearDiff.SelectCommand.Parameters.AddWithValue("@birth", sDate)
                Dim resultTable As New DataTable
                yearDiff.Fill(resultTable)
                ' Example: for a birth date of 1923/3/5, a run in February finds month 3 > 2 and
                ' shows the DATEDIFF value minus one, while a run in April shows the DATEDIFF
                ' value unchanged.
                If Month(CDate(sDate)) < Date.Now.Month Then
                    lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                End If
                If Month(CDate(sDate)) > Date.Now.Month Then
                    lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                End If
                If Month(CDate(sDate)) = Month(Date.Now.ToShortDateString) Then
                    ' In the birth month the day is read again from the last two characters of the
                    ' text, and a birthday falling on today counts as already reached.
                    If CDbl(Microsoft.VisualBasic.Right(txt生年月日.Text, 2)) <= Date.Now.Day Then
                        lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                    Else
                        lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                    End If
                End If
            End If

            If Microsoft.VisualBasic.Left(txt生年月日.Text, 1) = "T" Then

                ' Taisho year 1 is 1912, so T12/3/05 becomes 1923/3/5.
                sDate = CDbl(Mid(txt生年月日.Text, 2, 2)) + 1911 & "/" & Val(Mid(txt生年月日.Text, 5, 2)) & "/" & Microsoft.VisualBasic.Right(txt生年月日.Text, 2)
                Dim yearDiff As New OleDbDataAdapter("SELECT DATEDIFF('yyyy',?,Now())", accessCon)
                yearDiff.SelectCommand.Parameters.AddWithValue("@birth", sDate)
                Dim resultTable As New DataTable
                yearDiff.Fill(resultTable)
                If Month(CDate(sDate)) < Date.Now.Month Then
                    lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                End If
                If Month(CDate(sDate)) > Date.Now.Month Then
                    lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                End If
                If Month(CDate(sDate)) = Month(Date.Now.ToShortDateString) Then
                    If CDbl(Microsoft.VisualBasic.Right(txt生年月日.Text, 2)) <= Date.Now.Day Then
                        lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                    Else
                        lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                    End If
                End If
            End If

            If Microsoft.VisualBasic.Left(txt生年月日.Text, 1) = "S" Then

                ' Showa year 1 is 1926, so S45/1/10 becomes 1970/1/10.
                sDate = CDbl(Mid(txt生年月日.Text, 2, 2)) + 1925 & "/" & Val(Mid(txt生年月日.Text, 5, 2)) & "/" & Microsoft.VisualBasic.Right(txt生年月日.Text, 2)
                Dim yearDiff As New OleDbDataAdapter("SELECT DATEDIFF('yyyy',?,Now())", accessCon)
                yearDiff.SelectCommand.Parameters.AddWithValue("@birth", sDate)
                Dim resultTable As New DataTable
                yearDiff.Fill(resultTable)
                If Month(CDate(sDate)) < Date.Now.Month Then
                    lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                End If
                If Month(CDate(sDate)) > Date.Now.Month Then
                    lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                End If
                If Month(CDate(sDate)) = Month(Date.Now.ToShortDateString) Then
                    If CDbl(Microsoft.VisualBasic.Right(txt生年月日.Text, 2)) <= Date.Now.Day Then
                        lbl年齢.Text = resultTable.Rows(0)(0) & " 歳"
                    Else
                        lbl年齢.Text = (resultTable.Rows(0)(0) - 1) & " 歳"
                    End If
                End If
            End If

        End If
        End Using
    End Sub

    '*****************************************************************************************
    '* 
    '*　　　カナふりの機能
    '* 　　　仮︲＞かり
    '*****************************************************************************************
    Private Sub 氏名_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 氏名.KeyDown

        ' Only the Enter key starts the lookup, and every other key returns without changing
        ' anything.
        If (e.KeyCode = Keys.Enter) Then '   Returnキーが押されたか調べる
            kanjiTokana()
        Else
            Return
        End If

    End Sub

    '漢字からふりがなを振る関数
    Private Sub kanjiTokana()
        Dim obj As Object
        Dim obj2 As Microsoft.Office.Interop.Excel.Application
        Dim ExcelClsid As Guid

        ' Creates an Excel application through its ProgId, so Excel must be installed for
        ' readings to work.
        ExcelClsid = New Guid("00024500-0000-0000-C000-000000000046")
        obj = CreateObject("Excel.Application")

        ' Assigning the late-bound object to the typed interop variable lets the calls below go
        ' through the Excel interface.
        obj2 = obj

        Dim moji As String             'よみ
        Dim wkname As String = 氏名.Text

        ' Finally quits Excel and releases the COM object even when GetPhonetic throws, and in
        ' that case the exception propagates and よみ keeps its old text.
        Try
            moji = obj2.GetPhonetic(wkname)
        Finally
            obj2.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(obj2) Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj2)
        End Try

        よみ.Text = moji

    End Sub

    '年齢ダイアログ
    Private Sub txt生年月日_Enter(sender As Object, e As System.EventArgs) Handles txt生年月日.Enter
        ' The dialog opens modally each time the box gains focus, so this handler does not return
        ' until the dialog closes.
        BirthdayDialog.ShowDialog()
    End Sub
End Class
