''' <summary>
''' Checks building and saving orders. The order screen lists employees and places, and it borrows
''' InventoryForm's grid to pick items. Saving writes one order_processed header and one
''' order_contents row per item, each carrying the header's id as id_order_contents. The tests cover
''' complete and incomplete orders, saves refused for lacking items or an employee, an unreachable
''' database, and a header that another connection inserts during a save.
''' </summary>
Public Class OrderTests

    ''' <summary>
    ''' The tables were truncated, so the seeded rows get ids 1, 2 and 3 in insertion order; tests
    ''' rely on these numbers.
    ''' </summary>
    Private Shared Sub FillDatabase()
        Exec("insert into employees (name, surname, position, started_in_company) values ('Jan', 'Novák', 'skladník', '2015-06-01'), ('Eva', 'Dvořáková', 'vedoucí', '2012-01-09')")
        Exec("insert into places (warehouse_no, warehouse_type, section) values (3, 'A', '2'), (1, 'B', '4')")
        Exec("insert into items (item_name, item_volume, is_fragile, item_type, item_description, manufacturer, manufacture_date) values ('Váza', 12, 1, 'sklo', 'modrá', 'Moser', '2021-11-30'), ('Židle', 40, 0, 'nábytek', '', 'Ton', '2020-02-02'), ('Stůl', 90, 0, 'nábytek', '', 'Ton', '2020-03-03')")
    End Sub

    ' Picks rows of InventoryForm's grid and confirms them into the order.
    Private Shared Sub AddItems(ParamArray indexes() As Integer)
        ' The indexes are grid rows, which follow insertion order, so row 0 is item 1 and row 2 is
        ' item 3.
        App.OrdersForm.PřidatVýrobekToolStripMenuItem.PerformClick()
        Dim grid = CType(App.InventoryForm.Controls("itemsListView"), DataGridView)
        grid.ClearSelection()
        For Each i In indexes
            grid.Rows(i).Selected = True
        Next
        ' In this mode the grid's button confirms the selection into the order.
        App.InventoryForm.toItems.PerformClick()
    End Sub

    <Fact>
    Public Sub AnOrderIsPutTogetherAndSaved()
        RunForms(
            Sub()
                FillDatabase()
                Dim form = App.OrdersForm
                form.Show()
                ' Employees are shown as name and surname; places as warehouse number, then type
                ' and section, so (3, 'A', '2') shows as "3 A-2".
                Assert.Equal({"Jan Novák", "Eva Dvořáková"}, form.employeeListBox.Items.Cast(Of Object).Select(AddressOf form.employeeListBox.GetItemText))
                Assert.Equal({"3 A-2", "1 B-4"}, form.placesListBox.Items.Cast(Of Object).Select(AddressOf form.placesListBox.GetItemText))

                form.PřidatVýrobekToolStripMenuItem.PerformClick()
                ' The order screen is disabled while items are picked in the other window.
                Assert.False(form.Enabled)
                Assert.True(App.InventoryForm.Visible)
                Assert.Equal("Potvrdit", App.InventoryForm.toItems.Text)
                Dim grid = CType(App.InventoryForm.Controls("itemsListView"), DataGridView)
                grid.ClearSelection()
                grid.Rows(0).Selected = True
                grid.Rows(2).Selected = True
                App.InventoryForm.toItems.PerformClick()
                Assert.True(form.Enabled)
                Assert.False(App.InventoryForm.Visible)
                ' The rows are sorted by id_items so the check doesn't depend on the order the
                ' grid shows them in; each row becomes an array of its cell values.
                Dim cells = form.itemsListView.Rows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Cells("id_items").Value).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()).ToArray()
                Assert.Equal(2, cells.Length)
                ' In this grid is_fragile shows as True, not 1, and item_volume as a Short.
                Assert.Equal(New Object() {1, "Váza", 12S, True, "sklo", "modrá", "Moser", New Date(2021, 11, 30)}, cells(0))
                Assert.Equal("Stůl", cells(1)(1))

                form.itemsListView.ClearSelection()
                ' Value is an Object, so "= 1" compares by late binding.
                form.itemsListView.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("id_items").Value = 1).Selected = True
                form.OdebratVýrobekToolStripMenuItem.PerformClick()
                ' Removing the selected item 1 leaves only item 3.
                Assert.Equal({3}, form.itemsListView.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("id_items").Value))

                ' Row 1 adds item 2, so the order holds items 2 and 3.
                AddItems(1)
                ' Index 1 selects the second employee and the second place, which both have id 2.
                form.employeeListBox.SelectedIndex = 1
                form.placesListBox.SelectedIndex = 1
                form.orderProcessedDate.Value = New Date(2024, 5, 6, 17, 45, 0)
                ' yesButton marks the order complete, so order_complete is saved as 1.
                form.yesButton.PerformClick()
                form.saveOrder.PerformClick()

                Dim header = Query("select id_order_processed, employee_id, place_of_processing_id, date_processed, order_complete + 0 from order_processed").Rows
                Assert.Equal(1, header.Count)
                ' Header 1 has employee 2 and place 2; the time 17:45 is dropped, and complete is
                ' 1.
                Assert.Equal(New Object() {1, 2, 2, New Date(2024, 5, 6), 1}, header(0).ItemArray)
                ' Both contents rows carry the header id 1, so id_order_contents repeats per item.
                Assert.Equal({"1 2", "1 3"}, Query("select concat(id_order_contents, ' ', item_id) from order_contents order by item_id").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ALaterIncompleteOrderGetsItsOwnIdAndZero()
        RunForms(
            Sub()
                FillDatabase()
                App.OrdersForm.Show()
                ' A second order is started right after the first save.
                AddItems(0)
                App.OrdersForm.yesButton.PerformClick()
                App.OrdersForm.saveOrder.PerformClick()
                AddItems(2)
                App.OrdersForm.noButton.PerformClick()
                App.OrdersForm.saveOrder.PerformClick()

                ' "order by 1" sorts by the concatenated string; the second header gets id 2 and 0
                ' for incomplete.
                Assert.Equal({"1 1", "2 0"}, Query("select concat(id_order_processed, ' ', order_complete + 0) from order_processed order by 1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                ' Contains checks only that item 3 went under order 2, whether or not the earlier
                ' item is listed again.
                Assert.Contains("2 3", Query("select concat(id_order_contents, ' ', item_id) from order_contents").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            End Sub)
    End Sub

    <Theory>
    <InlineData("no item")>
    <InlineData("no employee")>
    Public Sub AnOrderWithoutItemsOrEmployeeIsReportedAndNotSaved(missing As String)
        RunForms(
            Sub()
                FillDatabase()
                ' The table is emptied before Show, so the form loads an empty employee list.
                If missing = "no employee" Then Exec("truncate table employees")
                App.OrdersForm.Show()
                ' The no item case adds nothing; the other case adds an item, so only the employee
                ' is lacking.
                If missing = "no employee" Then AddItems(0)
                Assert.Equal(1, MessagesShown(AddressOf App.OrdersForm.saveOrder.PerformClick))
                ' The sum is 0 only if neither a header nor any contents row was written.
                Assert.Equal(0, Query("select * from order_processed").Rows.Count + Query("select * from order_contents").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreachableDatabaseIsReportedOnLoadAndOnSave()
        RunForms(
            Sub()
                FillDatabase()
                App.OrdersForm.Show()
                AddItems(0)
                ' The form loaded its lists before this change, so only the save meets the missing
                ' database.
                connString = TestConnString.Replace("warehousedb_test", "warehousedb_missing")
                Assert.Equal(1, MessagesShown(AddressOf App.OrdersForm.saveOrder.PerformClick))
                ' A new instance, not the default one, runs its load against the missing database;
                ' Using disposes it.
                Using other As New OrdersForm
                    Assert.Equal(1, MessagesShown(AddressOf other.Show))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnotherClientsOrderSavedMeanwhileGetsNoneOfTheItems()
        RunForms(
            Sub()
                FillDatabase()
                ' Holds a complete order's header insert for two seconds; another client saves an
                ' incomplete header of its own after one.
                Exec("create or replace trigger slow_header after insert on order_processed for each row do sleep(new.order_complete * 2)")
                ' The trigger sleeps order_complete times 2 seconds, so the form's complete header
                ' stalls for two seconds, while the other client's header, with 0, doesn't wait.
                ' It is inserted around the one-second mark, and gets id 2, between the form's
                ' header insert and its contents insert.
                Try
                    App.OrdersForm.Show()
                    AddItems(0)
                    App.OrdersForm.yesButton.PerformClick()
                    Dim otherClient = Threading.Tasks.Task.Run(
                        Sub()
                            Threading.Thread.Sleep(1000)
                            Exec("insert into order_processed (order_complete) values (0)")
                        End Sub)
                    App.OrdersForm.saveOrder.PerformClick()
                    ' Waiting ensures the other insert has finished, and any error it threw
                    ' surfaces before the check.
                    otherClient.Wait()
                Finally
                    ' Truncating leaves triggers in place, so the trigger is dropped even when a
                    ' step fails; otherwise later tests would inherit it.
                    Exec("drop trigger slow_header")
                End Try
                ' A single row under id 1 means the contents used the form's own header, not the
                ' other client's id 2.
                Assert.Equal({"1 1"}, Query("select concat(id_order_contents, ' ', item_id) from order_contents").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
            End Sub)
    End Sub
End Class
