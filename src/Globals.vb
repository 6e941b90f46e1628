''' <summary>
''' Values that the forms share.
''' </summary>
Module Globals

    ' The database and user that README's setup creates.
    Public connString As String = "server=localhost;database=warehousedb;user id=warehouse;password=warehouse"

    ' True when InventoryForm is opened from ItemsForm, False when it is opened from OrdersForm.
    Public calledFromItemsForm As Boolean

    Public MyTransaction As MySql.Data.MySqlClient.MySqlTransaction

End Module
