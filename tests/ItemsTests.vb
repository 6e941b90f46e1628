''' <summary>
''' Checks the items screen. Saving writes one row per item, and the fragile radio choice is read
''' back as 1 or 0 after forcing the bit column to a number. A volume that isn't a number raises one
''' message and keeps the typed values. The show button swaps to the inventory grid, and its back
''' button returns.
''' </summary>
Public Class ItemsTests

    <Fact>
    Public Sub SavingItemsStoresFragileAsOneOrZeroAndClearsTheBoxes()
        RunForms(
            Sub()
                Dim form = App.ItemsForm
                form.Show()
                ' Each pass saves one item per radio button; the button's caption goes into the
                ' name, so the two rows differ.
                For Each fragile In {form.fragileYes, form.fragileNo}
                    form.itemNameBox.Text = "Váza " & fragile.Text
                    form.volumeBox.Text = "12"
                    fragile.PerformClick()
                    form.typeBox.Text = "sklo"
                    form.descriptionTextBox.Text = "Křišťálová váza"
                    form.manufacturerBox.Text = "Moser"
                    form.manufactureDatePicker.Value = New Date(2021, 11, 30, 8, 0, 0)
                    form.saveItem.PerformClick()
                    ' The boxes are emptied after each save, so the second pass starts from blank
                    ' boxes.
                    Assert.Equal("", form.itemNameBox.Text & form.volumeBox.Text & form.typeBox.Text & form.descriptionTextBox.Text & form.manufacturerBox.Text)
                Next

                ' is_fragile + 0 turns the bit into a number that compares with 1 or 0; ordering
                ' by id_items puts the first save first.
                Dim rows = Query("select item_name, item_volume, is_fragile + 0 as fragile, item_type, item_description, manufacturer, manufacture_date from items order by id_items").Rows
                Assert.Equal(2, rows.Count)
                ' 12S expects item_volume back as a Short, and the date shows that the picker's
                ' 08:00 is dropped.
                Assert.Equal(New Object() {"Váza Ano", 12S, 1, "sklo", "Křišťálová váza", "Moser", New Date(2021, 11, 30)}, rows(0).ItemArray)
                ' The second pass clicked fragileNo, so its row holds 0.
                Assert.Equal(0, rows(1)("fragile"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs once with an empty volume and once with letters.
    ''' </summary>
    <Theory>
    <InlineData("")>
    <InlineData("ab")>
    Public Sub AVolumeThatIsNoNumberIsReportedAndTheItemIsKept(volume As String)
        RunForms(
            Sub()
                Dim form = App.ItemsForm
                form.Show()
                form.itemNameBox.Text = "Váza"
                form.volumeBox.Text = volume
                ' One message is expected, and saving stops there.
                Assert.Equal(1, MessagesShown(AddressOf form.saveItem.PerformClick))
                ' The name stays in its box so the user can correct the volume without retyping.
                Assert.Equal("Váza", form.itemNameBox.Text)
                Assert.Equal(0, Query("select * from items").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowItemsListsTheTableAndLeadsBack()
        RunForms(
            Sub()
                Exec("insert into items (item_name, item_volume, is_fragile, item_type, item_description, manufacturer, manufacture_date) values ('Váza', 12, 1, 'sklo', '', 'Moser', '2021-11-30'), ('Židle', 40, 0, 'nábytek', '', 'Ton', '2020-02-02')")
                App.ItemsForm.Show()
                App.ItemsForm.toItemsShow.PerformClick()
                ' The items screen hides while the inventory screen is open.
                Assert.False(App.ItemsForm.Visible)
                Assert.True(App.InventoryForm.Visible)
                ' Opened from the items screen, the grid's button reads "Zpět"; from the order
                ' screen it reads "Potvrdit" instead.
                Assert.Equal("Zpět", App.InventoryForm.toItems.Text)
                Dim grid = CType(App.InventoryForm.Controls("itemsListView"), DataGridView)
                ' The grid lists the items in insertion order, by their item_name column.
                Assert.Equal({"Váza", "Židle"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("item_name").Value))

                App.InventoryForm.toItems.PerformClick()
                Assert.False(App.InventoryForm.Visible)
                Assert.True(App.ItemsForm.Visible)
            End Sub)
    End Sub
End Class
