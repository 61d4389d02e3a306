' Shows the Products table in a grid, and lets the user save grid edits or take a typed number of
' items from the selected product. Each take path reads the selected row, writes through
' ProductsTableAdapter, reports a zero-row result, then refills the table so the grid shows the
' stored values.
Imports System.Data.SqlClient
Public Class Form1

    Private Sub ProductsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductsBindingNavigatorSaveItem.Click
        Me.Validate()
        ' Commits the grid's pending edit so UpdateAll sees it.
        Me.ProductsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.TestDataSet)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ProductsTableAdapter.Fill(Me.TestDataSet.Products)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ProductsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        Dim items As Integer
        If Not Integer.TryParse(InputBox("Enter number of items"), items) Then Exit Sub

        Dim id As Integer = ProductsDataGridView.SelectedRows(0).Cells(0).Value
        Dim name As String = TryCast(ProductsDataGridView.SelectedRows(0).Cells(1).Value, String)
        ' A null count is treated as zero, so any positive request fails.
        Dim count As Integer = If(IsDBNull(ProductsDataGridView.SelectedRows(0).Cells(2).Value), 0, ProductsDataGridView.SelectedRows(0).Cells(2).Value)

        If count < items Then
            MsgBox("No enough items", MsgBoxStyle.Critical, "Error")
        Else
            ' The values read from the grid are also passed as the originals: with stock 10,
            ' taking 3 writes 7, and zero rows back means the stored row had changed.
            If Me.ProductsTableAdapter.Update(id, name, count - items, _
                                              id, name, count) = 0 Then
                MsgBox("someone else updated the db", MsgBoxStyle.Exclamation)
            End If
        End If
        ' Refills whatever the outcome.
        Me.ProductsTableAdapter.Fill(Me.TestDataSet.Products)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ProductsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        Dim items As Integer
        If Not Integer.TryParse(InputBox("Enter number of items"), items) Then Exit Sub

        Dim id As Integer = ProductsDataGridView.SelectedRows(0).Cells(0).Value

        ' A zero-row result is read as a shortage.
        If Me.ProductsTableAdapter.TakeItems(items, id) = 0 Then
            MsgBox("you don't have enough items")
        End If
        Me.ProductsTableAdapter.Fill(Me.TestDataSet.Products)
    End Sub
End Class
