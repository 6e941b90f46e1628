' Searches and adds employees in a MySQL employees table. Checking the search radio button loads
' every row into an in-memory DataSet and fills the name, surname and position suggestion lists.
' Typing a full value into any of those three boxes then fills the other two boxes and the start
' date picker from the first matching row. Checking the add radio button enables saving: the
' picker value is copied into targetDate, inserted as a new row, and the boxes are cleared only if
' the insert succeeds.
Imports MySql.Data.MySqlClient

Public Class EmployeeForm

    Dim dsEmployees As New DataSet
    Dim namesSource As New AutoCompleteStringCollection
    Dim surnamesSource As New AutoCompleteStringCollection
    Dim posSource As New AutoCompleteStringCollection
    ''' <summary>
    ''' Taken once when the form is created, so after a save the picker is reset to that moment, not
    ''' to the time of the click.
    ''' </summary>
    Dim saveNow As Date = Date.Now
    ''' <summary>
    ''' Set by saveEmployee_Click just before insertEmployee reads it.
    ''' </summary>
    Dim targetDate As Date
    ''' <summary>
    ''' Holds the last row found by whichever box lookup ran most recently.
    ''' </summary>
    Dim row As DataRow
    ' True while a lookup fills the other boxes, so their own lookups don't run.
    Dim fillingBoxes As Boolean

    ''cheching radio button 'Vyhledat Zaměstnance'
    Private Sub SearchEmployee_CheckedChanged(sender As Object, e As EventArgs) Handles SearchEmployee.CheckedChanged
        ' Saving is only possible in add mode.
        saveEmployee.Enabled = False

        Using connection As New MySqlConnection(connString), command As New MySqlCommand, adapter As New MySqlDataAdapter
            With command
                .Connection = connection
                .CommandText = "select * from employees"
                .CommandType = CommandType.Text
            End With

            adapter.SelectCommand = command
            Try
                ' The handler runs on each check and uncheck, so the rows loaded before are dropped.
                dsEmployees.Clear()
                ' The first Fill creates the "zamestnanci" table, and later fills reload into it.
                ' On a MySqlException the handler returns before the suggestion setup below, so
                ' the lists keep their earlier contents.
                adapter.Fill(dsEmployees, "zamestnanci")
            Catch exc As MySqlException
                MessageBox.Show(exc.Message)
                Return
            Finally
                connection.Dispose()
            End Try
        End Using

        empNameBox.AutoCompleteMode = AutoCompleteMode.Suggest
        empSurnameBox.AutoCompleteMode = AutoCompleteMode.Suggest
        empPosBox.AutoCompleteMode = AutoCompleteMode.Suggest

        namesSource.Clear()
        ' Each list is rebuilt from scratch with one entry per loaded row, so a name shared by two
        ' employees appears twice.
        namesSource.AddRange(dsEmployees.Tables("zamestnanci").AsEnumerable().Select(Function(myRow) myRow.Field(Of String)("name")).ToArray())
        empNameBox.AutoCompleteCustomSource = namesSource

        surnamesSource.Clear()
        surnamesSource.AddRange(dsEmployees.Tables("zamestnanci").AsEnumerable().Select(Function(myRow) myRow.Field(Of String)("surname")).ToArray())
        empSurnameBox.AutoCompleteCustomSource = surnamesSource

        posSource.Clear()
        posSource.AddRange(dsEmployees.Tables("zamestnanci").AsEnumerable().Select(Function(myRow) myRow.Field(Of String)("position")).ToArray())
        empPosBox.AutoCompleteCustomSource = posSource
    End Sub

    ''function for create new Employee; True once it is saved
    Private Function insertEmployee() As Boolean
        Using connection As New MySqlConnection(connString), command As New MySqlCommand
            With command
                .Connection = connection
                ' The typed values travel as parameters, so quotes in them cannot change the SQL
                ' text.
                .CommandText = "insert into employees (name,surname,position,started_in_company) " _
                                & "values (@nm,@snm,@pos,@sic)"
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@nm", (empNameBox.Text))
                .Parameters.AddWithValue("@snm", (empSurnameBox.Text))
                .Parameters.AddWithValue("@pos", (empPosBox.Text))
                ' The date is sent as year-month-day text, so any time of day on the picker value
                ' is dropped.
                .Parameters.AddWithValue("@sic", String.Format("{0:yyyy-MM-dd}", targetDate))

            End With

            Try
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
                ' Reached only after ExecuteNonQuery succeeds. On a MySqlException the function
                ' falls through and returns the default False.
                insertEmployee = True
            Catch exc As MySqlException
                MessageBox.Show(exc.Message)
            Finally
                connection.Dispose()
            End Try
        End Using
    End Function

    ''Checking 'Přidat Zaměstnance' radio button 
    Private Sub AddEmployee_CheckedChanged(sender As Object, e As EventArgs) Handles AddEmployee.CheckedChanged
        saveEmployee.Enabled = True

        ' With suggestions off, a new employee's name is not completed from existing ones.
        empNameBox.AutoCompleteMode = AutoCompleteMode.None
        empSurnameBox.AutoCompleteMode = AutoCompleteMode.None
        empPosBox.AutoCompleteMode = AutoCompleteMode.None
    End Sub

    ''searching further info for first search criteria
    Private Sub empNameBox_TextChanged(sender As Object, e As EventArgs) Handles empNameBox.TextChanged
        ' Lookups run only in search mode, so typing a new employee never overwrites the other
        ' fields, and only once the employees are loaded.
        If SearchEmployee.Checked = True AndAlso Not fillingBoxes AndAlso dsEmployees.Tables.Contains("zamestnanci") Then
            ' Quotes are doubled so the filter expression stays valid; a name with one apostrophe
            ' becomes two inside the quoted literal. Only an exact match of the whole box text is
            ' found, so a partly typed name finds nothing. If several rows match, the first is
            ' used.
            row = dsEmployees.Tables("zamestnanci").Select("name = '" & empNameBox.Text.Replace("'", "''") & "'").FirstOrDefault()
            If Not IsNothing(row) Then
                ' Setting the other boxes raises their TextChanged handlers too, which skip their
                ' lookups while fillingBoxes is set.
                fillingBoxes = True
                empSurnameBox.Text = row.Item("surname")
                empPosBox.Text = row.Item("position")
                ' If the column value cannot be converted to a Date, this assignment throws.
                startDatePicker.Value = row.Item("started_in_company")
                fillingBoxes = False
            End If
        End If
    End Sub

    ''searching further info for second search criteria
    Private Sub empSurnameBox_TextChanged(sender As Object, e As EventArgs) Handles empSurnameBox.TextChanged
        If SearchEmployee.Checked = True AndAlso Not fillingBoxes AndAlso dsEmployees.Tables.Contains("zamestnanci") Then
            ' Same exact-match and quoting rules as the name lookup, keyed on surname.
            row = dsEmployees.Tables("zamestnanci").Select("surname = '" & empSurnameBox.Text.Replace("'", "''") & "'").FirstOrDefault()
            If Not IsNothing(row) Then
                fillingBoxes = True
                empNameBox.Text = row.Item("name")
                empPosBox.Text = row.Item("position")
                startDatePicker.Value = row.Item("started_in_company")
                fillingBoxes = False
            End If
        End If
    End Sub

    ''searching further info for thirt search criteria
    Private Sub empPosBox_TextChanged(sender As Object, e As EventArgs) Handles empPosBox.TextChanged
        If SearchEmployee.Checked = True AndAlso Not fillingBoxes AndAlso dsEmployees.Tables.Contains("zamestnanci") Then
            ' Same exact-match and quoting rules, keyed on position. Many employees can share a
            ' position, so this often picks just the first of several.
            row = dsEmployees.Tables("zamestnanci").Select("position = '" & empPosBox.Text.Replace("'", "''") & "'").FirstOrDefault()
            If Not IsNothing(row) Then
                fillingBoxes = True
                empSurnameBox.Text = row.Item("surname")
                empNameBox.Text = row.Item("name")
                startDatePicker.Value = row.Item("started_in_company")
                fillingBoxes = False
            End If
        End If
    End Sub

    Private Sub saveEmployee_Click(sender As Object, e As EventArgs) Handles saveEmployee.Click
        ' Must run before insertEmployee, which reads targetDate rather than the picker.
        targetDate = startDatePicker.Value
        ' After an error the boxes keep what was typed.
        If Not insertEmployee() Then Return
        empNameBox.Clear()
        empSurnameBox.Clear()
        empPosBox.Clear()
        startDatePicker.Value = saveNow
    End Sub

    ''button for becking to main menu
    Private Sub backToMenu_Click(sender As Object, e As EventArgs) Handles backToMenu.Click
        ' Hiding keeps this form and its loaded DataSet alive for the next time it is shown.
        Me.Hide()
        MainForm.Show()
    End Sub
End Class
