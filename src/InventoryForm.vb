' Lists every row of the items table in a grid and returns to whichever form opened it, with
' calledFromItemsForm choosing both the button caption and the return path. When opened from the
' orders form, confirming copies the selected rows into OrdersForm's grid and re-enables that
' form.
Imports MySql.Data.MySqlClient

Public Class InventoryForm
    ''' <summary>
    ''' Holds the fetched items under the table name "vyrobky", which Load binds to the grid.
    ''' </summary>
    Private dsItems As DataSet = New DataSet
    Private row As DataGridViewRow

    Private Sub InventoryForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If calledFromItemsForm Then
            toItems.Text = "Zpět"
        Else
            toItems.Text = "Potvrdit"
        End If
        Using conn As New MySqlConnection(connString)
            Using cmd As New MySqlCommand
                Using da As New MySqlDataAdapter

                    With cmd
                        .Connection = conn
                        .CommandText = "select * from items"
                        .CommandType = CommandType.Text
                    End With
                    da.SelectCommand = cmd

                    Try
                        da.Fill(dsItems, "vyrobky")
                    Catch err As MySqlException
                        MessageBox.Show(err.Message)
                    Finally
                        conn.Dispose()
                    End Try
                End Using
            End Using
        End Using
        ' If Fill threw, the "vyrobky" table may not exist, leaving the grid without a source.
        itemsListView.DataSource = dsItems.Tables("vyrobky")
    End Sub

    Private Sub toItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toItems.Click
        Me.Hide()
        If calledFromItemsForm Then
            ItemsForm.Show()
        Else
            OrdersForm.Enabled = True

            For i As Integer = 0 To itemsListView.SelectedRows.Count - 1

                ' Clone copies the row's cells but not their values, hence the inner loop.
                row = CType(itemsListView.SelectedRows(i).Clone(), DataGridViewRow)

                For j As Integer = 0 To row.Cells.Count - 1
                    row.Cells(j).Value = itemsListView.SelectedRows(i).Cells(j).Value
                Next

                ' OrdersForm's grid must have matching columns for the cloned row.
                OrdersForm.itemsListView.Rows.Add(row)

            Next


        End If
    End Sub
End Class
