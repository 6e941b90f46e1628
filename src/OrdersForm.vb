' Records an order for a chosen employee and place with a list of items. On load, employees and
' places are read into one DataSet, and a combined text column is built for each; it serves both
' as the list box value and as the key that finds the row again when saving. Saving runs in order:
' insertToOrdersProcessed writes the order header inside a transaction and returns its new id.
' saveOrder_Click then writes every grid row to order_contents under that id in one multi-row
' insert. If the header fails, no items are written.
Imports MySql.Data.MySqlClient

Public Class OrdersForm

    Dim dsOrders As New DataSet
    Dim empSrcRow, placeSrcRow As DataRow

    Private Sub OrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using conn As New MySqlConnection(connString), cmd As New MySqlCommand, adapt As New MySqlDataAdapter

            With cmd
                .Connection = conn
                .CommandText = "select id_employee, name, surname from employees "
                .CommandType = CommandType.Text

            End With

            ' One adapter and command serve both fills; only CommandText changes between them, so
            ' the second Fill reuses the open setup.
            adapt.SelectCommand = cmd
            Try
                adapt.Fill(dsOrders, "zamestnanci")
                cmd.CommandText = "select id_places, warehouse_no, warehouse_type, section from places"
                adapt.Fill(dsOrders, "mista")

            Catch ex As MySqlException
                MessageBox.Show(ex.Message)
                ' Leaving here skips the column building and binding below, so both list boxes
                ' stay unbound when loading fails.
                Return
            Finally
                conn.Dispose()
            End Try
        End Using

        dsOrders.Tables("zamestnanci").Columns.Add("whole_name", Type.GetType("System.String"))

        For Each rowEmp As DataRow In dsOrders.Tables("zamestnanci").Rows
            ' Builds the key that insertToOrdersProcessed searches by, so two employees with the
            ' same name and surname resolve to the first match.
            rowEmp("whole_name") = rowEmp("name") & " " & rowEmp("surname")
        Next

        employeeListBox.DataSource = dsOrders.Tables("zamestnanci")
        employeeListBox.ValueMember = "whole_name"


        dsOrders.Tables("mista").Columns.Add("whole_place_name", Type.GetType("System.String"))

        For Each rowPlace As DataRow In dsOrders.Tables("mista").Rows
            ' For example warehouse_no 3, warehouse_type A and section 2 give "3 A-2".
            rowPlace("whole_place_name") = rowPlace("warehouse_no") & " " & rowPlace("warehouse_type") & "-" & rowPlace("section")
        Next

        placesListBox.DataSource = dsOrders.Tables("mista")
        placesListBox.ValueMember = "whole_place_name"
    End Sub

    Private Sub itemsListView_MouseDown(sender As Object, e As MouseEventArgs) Handles itemsListView.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' MousePosition is in screen coordinates, so the menu opens at the cursor.
            itemListMenu.Show(MousePosition)
        End If

    End Sub

    Private Sub toMainMenu_Click(sender As Object, e As EventArgs) Handles toMainMenu.Click
        Me.Hide()
        MainForm.Show()
    End Sub


    Private Sub PřidatVýrobekToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PřidatVýrobekToolStripMenuItem.Click
        calledFromItemsForm = False
        ' Disables this form so input goes to InventoryForm while it is open.
        Me.Enabled = False
        InventoryForm.Show()
    End Sub

    ''' <summary>
    ''' Inserts the order header in a transaction and returns its id_order_processed. On a
    ''' MySqlException it rolls back, shows the message and returns Nothing.
    ''' </summary>
    Private Function insertToOrdersProcessed()
        ' Doubling single quotes keeps names such as O'Neil valid inside the filter expression,
        ' where it becomes 'O''Neil'. FirstOrDefault takes the first match, or Nothing if there is
        ' none.
        empSrcRow = dsOrders.Tables("zamestnanci").Select("whole_name = '" & Replace(CStr(employeeListBox.SelectedValue), "'", "''") & "'").FirstOrDefault
        placeSrcRow = dsOrders.Tables("mista").Select("whole_place_name = '" & Replace(CStr(placesListBox.SelectedValue), "'", "''") & "'").FirstOrDefault

        Using conn As New MySqlConnection(connString)
            Try
                conn.Open()
            Catch ex As MySqlException
                MessageBox.Show(ex.Message)
                Return Nothing
            End Try
            Using transaction = conn.BeginTransaction, cmd As New MySqlCommand

                With cmd
                    .Connection = conn
                    .Transaction = transaction
                    .CommandText = "insert into order_processed (employee_id, place_of_processing_id, date_processed, order_complete) values (@idemp,@idplc,@opdate,@ordcomp)"
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@idemp", empSrcRow("id_employee"))
                    .Parameters.AddWithValue("@idplc", placeSrcRow("id_places"))
                    ' The date is sent as year-month-day text rather than as a date value.
                    .Parameters.AddWithValue("@opdate", String.Format("{0:yyyy-MM-dd}", orderProcessedDate.Value))
                    ' A checked yesButton stores 1, anything else stores 0.
                    .Parameters.AddWithValue("@ordcomp", If(yesButton.Checked, 1, 0))

                End With

                Try
                    cmd.ExecuteNonQuery()
                    ' The id made by this connection's insert, not another client's.
                    cmd.CommandText = "select last_insert_id()"
                    ' The return value is assigned only on this success path. After a rollback the
                    ' function ends with its default of Nothing, which saveOrder_Click checks.
                    insertToOrdersProcessed = cmd.ExecuteScalar
                    transaction.Commit()
                    conn.Close()
                Catch ex As MySqlException
                    If transaction IsNot Nothing Then transaction.Rollback()
                    MessageBox.Show(ex.Message)
                Finally
                    conn.Dispose() : transaction.Dispose()
                End Try

            End Using



        End Using
    End Function

    Private Sub saveOrder_Click(sender As Object, e As EventArgs) Handles saveOrder.Click
        ' The first values group binds the bare @iditem; extra rows get numbered names.
        Dim order_content_text As String = "insert into order_contents(id_order_contents, item_id) values (@idcont,@iditem)"

        If itemsListView.Rows.Count = 0 OrElse employeeListBox.SelectedValue Is Nothing OrElse placesListBox.SelectedValue Is Nothing Then
            MessageBox.Show("Vyberte zaměstnance, místo a alespoň jeden výrobek.")
            Return
        End If

        ' With three grid rows the text ends in
        ' (@idcont,@iditem),(@idcont,@iditem1),(@idcont,@iditem2), so every row shares the one
        ' @idcont.
        For i = 1 To itemsListView.Rows.Count - 1
            order_content_text += String.Format(",(@idcont,@iditem{0})", i)
        Next

        Using conn As New MySqlConnection(connString), cmd As New MySqlCommand

            With cmd
                .Connection = conn
                .CommandText = order_content_text
                .CommandType = CommandType.Text
                ' Calling the function here commits the header before any item is sent, so a later
                ' item failure leaves a header without contents.
                .Parameters.AddWithValue("@idcont", insertToOrdersProcessed)
                ' Row 0 exists (checked above), and its id fills the base @iditem.
                .Parameters.AddWithValue("@iditem", itemsListView.Rows(0).Cells("id_items").Value)
                For i = 1 To itemsListView.Rows.Count - 1
                    ' Index i here matches the suffix added in the loop above, pairing each
                    ' placeholder with its grid row's id_items value.
                    .Parameters.AddWithValue("@iditem" & i, itemsListView.Rows(i).Cells("id_items").Value)
                Next
            End With
            ' Without a saved header there is no order to put the items in.
            If cmd.Parameters("@idcont").Value Is Nothing Then Return

            Try
                conn.Open()
                cmd.CommandText = order_content_text
                cmd.ExecuteNonQuery()
                conn.Close()
            Catch ex As MySqlException
                If MyTransaction IsNot Nothing Then MyTransaction.Rollback()
                MessageBox.Show(ex.Message)
            Finally
                conn.Dispose()
            End Try

        End Using

    End Sub

    Private Sub OdebratVýrobekToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OdebratVýrobekToolStripMenuItem.Click

        ' Removes every selected grid row, so those items are left out of the next save.
        For Each RowToRemove As DataGridViewRow In itemsListView.SelectedRows
            itemsListView.Rows.Remove(RowToRemove)
        Next

    End Sub

End Class
