Imports MySql.Data.MySqlClient
Public Class ItemsForm

    ''' <summary>
    ''' Captured once when the form is created, so the date picker resets to that moment rather than
    ''' to the time of each save.
    ''' </summary>
    Private saveNow As DateTime = DateTime.Now


    'inserting items into the database; True once the item is saved
    Private Function insertItem() As Boolean

        Using conn As New MySqlConnection(connString)
            Using cmd As New MySqlCommand
                Try
                    With cmd

                        .Connection = conn
                        .CommandText = "insert into items (item_name, item_volume, is_fragile, item_type, item_description, manufacturer, manufacture_date) values (@in,@iv,@isf,@it,@ides,@mf,@mfd)"
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@in", itemNameBox.Text)
                        ' volumeBox allows at most 3 digits, so a number always fits Int16; empty or
                        ' non-numeric text throws FormatException, whose message is shown below.
                        .Parameters.AddWithValue("@iv", Convert.ToInt16(volumeBox.Text))
                        ' Neither button checked stores 0.
                        .Parameters.AddWithValue("@isf", If(fragileYes.Checked = True, 1, 0))
                        .Parameters.AddWithValue("@ides", descriptionTextBox.Text)
                        .Parameters.AddWithValue("@it", typeBox.Text)
                        .Parameters.AddWithValue("@mf", manufacturerBox.Text)
                        ' Only the date is sent, as yyyy-MM-dd text; the time of day is dropped.
                        .Parameters.AddWithValue("@mfd", String.Format("{0:yyyy-MM-dd}", manufactureDatePicker.Value))

                    End With
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    insertItem = True
                Catch ex As MySqlException
                    MessageBox.Show(ex.Message)
                Catch ex As FormatException
                    MessageBox.Show(ex.Message)
                Finally
                    conn.Dispose()
                End Try
            End Using
        End Using

    End Function

    'save added item, clear the textboxes and reset the date picker
    Private Sub saveItem_Click(sender As Object, e As EventArgs) Handles saveItem.Click
        ' After an error the fields keep what was typed.
        If Not insertItem() Then Return
        itemNameBox.Clear()
        typeBox.Clear()
        manufacturerBox.Clear()
        volumeBox.Clear()
        descriptionTextBox.Clear()
        manufactureDatePicker.Value = saveNow
    End Sub

    'back to the Main form
    Private Sub backToMenu_Click(sender As Object, e As EventArgs) Handles backToMenu.Click
        Me.Hide()
        My.Forms.MainForm.Show()
    End Sub

    'show the inventory form
    Private Sub toItemsShow_Click(sender As Object, e As EventArgs) Handles toItemsShow.Click
        calledFromItemsForm = True
        Me.Hide()
        My.Forms.InventoryForm.Show()

    End Sub
End Class
