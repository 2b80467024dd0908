Imports System.Data.SqlClient

''' <summary>
''' Item balances: every item with its group, unit, balance and reorder level, by name.
''' </summary>
Public Class frmStocks3
    Private Sub frmStocks3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim DT As New DataTable
        Dim DA As New SqlDataAdapter("SELECT SKITM5, SKITM3, SKITM6, SKITM7, SKITM11 FROM STOCKSITEMS ORDER BY SKITM5", constring1)
        DA.Fill(DT)
        DataGridView1.DataSource = DT
    End Sub
End Class
