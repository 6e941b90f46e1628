''' <summary>
''' Checks the employee screen through its buttons and boxes. Adding writes a row to the test
''' database and empties the boxes. In search mode, typing into any one box fills the others from
''' the first matching row. Each test runs inside RunForms, so it starts from truncated tables and
''' new default form instances. Rows are seeded with Exec and read back with Query on their own
''' connections, apart from the form's.
''' </summary>
Public Class EmployeeTests

    <Fact>
    Public Sub SavingANewEmployeeStoresItAndClearsTheBoxes()
        RunForms(
            Sub()
                Dim form = App.EmployeeForm
                form.Show()
                form.AddEmployee.PerformClick()
                ' Czech letters check that diacritics survive the round trip through the
                ' connection and the table.
                form.empNameBox.Text = "Jiří"
                form.empSurnameBox.Text = "Černý"
                form.empPosBox.Text = "řidič"
                ' The picker holds 15:30, but the row is expected at midnight of the same day, so
                ' only the date part reaches started_in_company.
                form.startDatePicker.Value = New Date(2019, 3, 4, 15, 30, 0)
                form.saveEmployee.PerformClick()

                Dim rows = Query("select name, surname, position, started_in_company from employees").Rows
                Assert.Equal(1, rows.Count)
                Assert.Equal({"Jiří", "Černý", "řidič"}, {rows(0)("name"), rows(0)("surname"), rows(0)("position")})
                Assert.Equal(New Date(2019, 3, 4), rows(0)("started_in_company"))
                ' Joining the three boxes and comparing with "" checks in one assertion that every
                ' box was emptied.
                Assert.Equal("", form.empNameBox.Text & form.empSurnameBox.Text & form.empPosBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchingByNameSurnameOrPositionFillsTheOtherBoxes()
        RunForms(
            Sub()
                Exec("insert into employees (name, surname, position, started_in_company) values ('Jan', 'Novák', 'skladník', '2015-06-01'), ('Eva', 'Dvořáková', 'vedoucí', '2012-01-09'), ('Petr', 'Novák', 'řidič', '2020-10-10')")
                Dim form = App.EmployeeForm
                form.Show()
                form.SearchEmployee.PerformClick()
                ' Search mode switches saving off, so a lookup can't be saved back as a new
                ' employee.
                Assert.False(form.saveEmployee.Enabled)

                ' Petr shares his surname with Jan, who comes first.
                form.empNameBox.Text = "Petr"
                ' Setting Text alone is enough to fill the other boxes and the date; no button is
                ' pressed for the lookup.
                Assert.Equal({"Petr", "Novák", "řidič"}, {form.empNameBox.Text, form.empSurnameBox.Text, form.empPosBox.Text})
                Assert.Equal(New Date(2020, 10, 10), form.startDatePicker.Value)

                form.empNameBox.Text = "Eva"
                Assert.Equal({"Dvořáková", "vedoucí"}, {form.empSurnameBox.Text, form.empPosBox.Text})
                Assert.Equal(New Date(2012, 1, 9), form.startDatePicker.Value)

                ' The surname matches two rows, and the first inserted one is expected, so the
                ' earliest match fills the boxes.
                form.empSurnameBox.Text = "Novák"
                Assert.Equal({"Jan", "skladník"}, {form.empNameBox.Text, form.empPosBox.Text})
                Assert.Equal(New Date(2015, 6, 1), form.startDatePicker.Value)

                ' Searching by position works like the name and surname boxes; the expected date
                ' of 2012-01-09 comes from the same row.
                form.empPosBox.Text = "vedoucí"
                Assert.Equal({"Eva", "Dvořáková"}, {form.empNameBox.Text, form.empSurnameBox.Text})
                Assert.Equal(New Date(2012, 1, 9), form.startDatePicker.Value)

                ' No match, even with an apostrophe: the other boxes keep what they hold.
                form.empNameBox.Text = "O'Brien"
                ' An exception from this lookup would reach RunForms and fail the test; the other
                ' boxes still hold the previous match.
                Assert.Equal({"Dvořáková", "vedoucí"}, {form.empSurnameBox.Text, form.empPosBox.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchingWithTheDatabaseUnreachableIsReportedAndTypingStillWorks()
        RunForms(
            Sub()
                ' RunForms has just set connString, so this change lasts only for this test; a
                ' database that doesn't exist makes the form's connection fail.
                connString = TestConnString.Replace("warehousedb_test", "warehousedb_missing")
                Dim form = App.EmployeeForm
                form.Show()
                ' MessagesShown closes each box it finds and counts them, so exactly one error
                ' message is expected for the failed search.
                Assert.Equal(1, MessagesShown(AddressOf form.SearchEmployee.PerformClick))
                form.empNameBox.Text = "Jan"
                ' This step isn't wrapped in MessagesShown, so a message box here would stay open
                ' and stop the test; the surname box stays empty.
                Assert.Equal("", form.empSurnameBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackInAddModeTypingAKnownNameLooksNothingUp()
        RunForms(
            Sub()
                Exec("insert into employees (name, surname, position, started_in_company) values ('Jan', 'Novák', 'skladník', '2015-06-01')")
                Dim form = App.EmployeeForm
                form.Show()
                form.SearchEmployee.PerformClick()
                form.AddEmployee.PerformClick()
                ' AddEmployee switches saving back on after search mode turned it off.
                Assert.True(form.saveEmployee.Enabled)
                form.empNameBox.Text = "Jan"
                ' In add mode the stored name triggers no lookup, so surname and position stay
                ' empty.
                Assert.Equal("", form.empSurnameBox.Text & form.empPosBox.Text)
            End Sub)
    End Sub
End Class
