Imports MySql.Data.MySqlClient
Imports WarehouseDBApplication.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test database and a thread of its own for each test's forms.
''' </summary>
Module Helpers

    ' README's setup makes this database from db/schema.sql; the program's own database is never touched.
    Public Const TestConnString As String = "server=localhost;database=warehousedb_test;user id=warehouse;password=warehouse"

    ' The program's default form instances, new on each test's thread.
    ReadOnly Property App As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Empties the test database, points the program at it and runs the steps on a new thread,
    ''' so that each test starts with new forms; the forms are disposed afterwards.
    ''' </summary>
    Sub RunForms(steps As Action)
        For Each table In {"users", "employees", "items", "places", "order_processed", "order_contents"}
            Exec("truncate table " & table)
        Next
        connString = TestConnString
        Dim failure As Exception = Nothing
        ' An exception that a form's event throws inside Windows Forms arrives here, as it does
        ' in the running program.
        Dim unhandled As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = e.Exception
        Dim thread As New Threading.Thread(
            Sub()
                AddHandler Windows.Forms.Application.ThreadException, unhandled
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                Finally
                    RemoveHandler Windows.Forms.Application.ThreadException, unhandled
                    For Each form In Application.OpenForms.Cast(Of Form).ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs SQL on the test database; values go in as @p0, @p1, ...</summary>
    Sub Exec(sql As String, ParamArray values() As Object)
        Using conn As New MySqlConnection(TestConnString), cmd As New MySqlCommand(sql, conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Function Query(sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As New MySqlDataAdapter(sql, TestConnString)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Runs the step on the forms' thread, closing each message box that it shows as a user
    ''' would; returns how many there were.
    ''' </summary>
    Function MessagesShown(stepAction As Action) As Integer
        Dim count = 0
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        count += 1
                        box.Close()
                    Next
                End Sub
            timer.Start()
            stepAction()
        End Using
        Return count
    End Function

    ' Raises a key press on a control, as the keyboard does.
    Sub PressKey(control As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub
End Module
