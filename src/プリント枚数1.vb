Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Asks how many copies to print of the report just made, then prints each of its workbooks.
''' The report sets 印刷ファイル (the saved workbooks) before ShowDialog; its caller reads nothing back.
''' </summary>
Public Class プリント枚数1

    Public 印刷ファイル() As String = New String() {}

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim xlApp As New Excel.Application
        Dim xlBook As Excel.Workbook

        Me.Cursor = Cursors.WaitCursor
        xlApp.Visible = False
        For Each ファイル As String In 印刷ファイル
            xlBook = xlApp.Workbooks.Open(ファイル)
            xlBook.PrintOut(Copies:=CInt(nud枚数.Value))
            xlBook.Close(False)
        Next
        xlApp.Quit()
        Me.Cursor = Cursors.Default

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
