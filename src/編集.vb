' On load, fills the dataset's 帳票一覧 table through its table adapter.
Imports System.Data.OleDb


Public Class 編集


    Private Sub 編集_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        帳票一覧TableAdapter.Fill(介護給付費請求業務_H247FYDataSet.帳票一覧)
    End Sub
    
End Class
