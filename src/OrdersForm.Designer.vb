<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrdersForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.employeeLabel = New System.Windows.Forms.Label()
        Me.placeLabel = New System.Windows.Forms.Label()
        Me.processedDateLabel = New System.Windows.Forms.Label()
        Me.completeLabel = New System.Windows.Forms.Label()
        Me.ordersGroupBox = New System.Windows.Forms.GroupBox()
        Me.orderProcessedDate = New System.Windows.Forms.DateTimePicker()
        Me.placesListBox = New System.Windows.Forms.ComboBox()
        Me.employeeListBox = New System.Windows.Forms.ComboBox()
        Me.noButton = New System.Windows.Forms.RadioButton()
        Me.yesButton = New System.Windows.Forms.RadioButton()
        Me.itemsListView = New System.Windows.Forms.DataGridView()
        Me.id_items = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item_volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.is_fragile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item_description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manufacturer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manufacture_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemListMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PřidatVýrobekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OdebratVýrobekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toMainMenu = New System.Windows.Forms.Button()
        Me.saveOrder = New System.Windows.Forms.Button()
        Me.ordersGroupBox.SuspendLayout()
        CType(Me.itemsListView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.itemListMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'employeeLabel
        '
        Me.employeeLabel.AutoSize = True
        Me.employeeLabel.Location = New System.Drawing.Point(21, 28)
        Me.employeeLabel.Name = "employeeLabel"
        Me.employeeLabel.Size = New System.Drawing.Size(128, 13)
        Me.employeeLabel.TabIndex = 0
        Me.employeeLabel.Text = "Odpovědný zaměstnanec"
        '
        'placeLabel
        '
        Me.placeLabel.AutoSize = True
        Me.placeLabel.Location = New System.Drawing.Point(21, 65)
        Me.placeLabel.Name = "placeLabel"
        Me.placeLabel.Size = New System.Drawing.Size(91, 13)
        Me.placeLabel.TabIndex = 1
        Me.placeLabel.Text = "Místo zpracování"
        '
        'processedDateLabel
        '
        Me.processedDateLabel.AutoSize = True
        Me.processedDateLabel.Location = New System.Drawing.Point(21, 101)
        Me.processedDateLabel.Name = "processedDateLabel"
        Me.processedDateLabel.Size = New System.Drawing.Size(95, 13)
        Me.processedDateLabel.TabIndex = 2
        Me.processedDateLabel.Text = "Datum zpracování"
        '
        'completeLabel
        '
        Me.completeLabel.AutoSize = True
        Me.completeLabel.Location = New System.Drawing.Point(21, 136)
        Me.completeLabel.Name = "completeLabel"
        Me.completeLabel.Size = New System.Drawing.Size(99, 13)
        Me.completeLabel.TabIndex = 3
        Me.completeLabel.Text = "Kompletnost zásilky"
        '
        'ordersGroupBox
        '
        Me.ordersGroupBox.Controls.Add(Me.orderProcessedDate)
        Me.ordersGroupBox.Controls.Add(Me.placesListBox)
        Me.ordersGroupBox.Controls.Add(Me.employeeListBox)
        Me.ordersGroupBox.Controls.Add(Me.noButton)
        Me.ordersGroupBox.Controls.Add(Me.yesButton)
        Me.ordersGroupBox.Controls.Add(Me.completeLabel)
        Me.ordersGroupBox.Controls.Add(Me.processedDateLabel)
        Me.ordersGroupBox.Controls.Add(Me.placeLabel)
        Me.ordersGroupBox.Controls.Add(Me.employeeLabel)
        Me.ordersGroupBox.Location = New System.Drawing.Point(12, 14)
        Me.ordersGroupBox.Name = "ordersGroupBox"
        Me.ordersGroupBox.Size = New System.Drawing.Size(323, 171)
        Me.ordersGroupBox.TabIndex = 4
        Me.ordersGroupBox.TabStop = False
        Me.ordersGroupBox.Text = "Údaje o zpracování"
        '
        'orderProcessedDate
        '
        Me.orderProcessedDate.Location = New System.Drawing.Point(182, 101)
        Me.orderProcessedDate.Name = "orderProcessedDate"
        Me.orderProcessedDate.Size = New System.Drawing.Size(115, 20)
        Me.orderProcessedDate.TabIndex = 8
        '
        'placesListBox
        '
        Me.placesListBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.placesListBox.FormattingEnabled = True
        Me.placesListBox.Location = New System.Drawing.Point(182, 62)
        Me.placesListBox.Name = "placesListBox"
        Me.placesListBox.Size = New System.Drawing.Size(115, 21)
        Me.placesListBox.TabIndex = 7
        '
        'employeeListBox
        '
        Me.employeeListBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.employeeListBox.FormattingEnabled = True
        Me.employeeListBox.Location = New System.Drawing.Point(182, 25)
        Me.employeeListBox.Name = "employeeListBox"
        Me.employeeListBox.Size = New System.Drawing.Size(115, 21)
        Me.employeeListBox.TabIndex = 6
        '
        'noButton
        '
        Me.noButton.AutoSize = True
        Me.noButton.Location = New System.Drawing.Point(258, 134)
        Me.noButton.Name = "noButton"
        Me.noButton.Size = New System.Drawing.Size(39, 17)
        Me.noButton.TabIndex = 5
        Me.noButton.TabStop = True
        Me.noButton.Text = "Ne"
        Me.noButton.UseVisualStyleBackColor = True
        '
        'yesButton
        '
        Me.yesButton.AutoSize = True
        Me.yesButton.Location = New System.Drawing.Point(182, 134)
        Me.yesButton.Name = "yesButton"
        Me.yesButton.Size = New System.Drawing.Size(44, 17)
        Me.yesButton.TabIndex = 4
        Me.yesButton.TabStop = True
        Me.yesButton.Text = "Ano"
        Me.yesButton.UseVisualStyleBackColor = True
        '
        'itemsListView
        '
        Me.itemsListView.AllowUserToAddRows = False
        Me.itemsListView.AllowUserToDeleteRows = False
        Me.itemsListView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.itemsListView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_items, Me.item_name, Me.item_volume, Me.is_fragile, Me.item_type, Me.item_description, Me.manufacturer, Me.manufacture_date})
        Me.itemsListView.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.itemsListView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.itemsListView.Location = New System.Drawing.Point(341, 21)
        Me.itemsListView.Name = "itemsListView"
        Me.itemsListView.ReadOnly = True
        Me.itemsListView.RowHeadersVisible = False
        Me.itemsListView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.itemsListView.Size = New System.Drawing.Size(743, 164)
        Me.itemsListView.TabIndex = 5
        '
        'id_items
        '
        Me.id_items.HeaderText = "ID výrobku"
        Me.id_items.Name = "id_items"
        Me.id_items.ReadOnly = True
        '
        'item_name
        '
        Me.item_name.HeaderText = "Název Výrobku"
        Me.item_name.Name = "item_name"
        Me.item_name.ReadOnly = True
        '
        'item_volume
        '
        Me.item_volume.HeaderText = "Velikost Výrobku"
        Me.item_volume.Name = "item_volume"
        Me.item_volume.ReadOnly = True
        '
        'is_fragile
        '
        Me.is_fragile.HeaderText = "Křehký"
        Me.is_fragile.Name = "is_fragile"
        Me.is_fragile.ReadOnly = True
        '
        'item_type
        '
        Me.item_type.HeaderText = "Typ Výrobku"
        Me.item_type.Name = "item_type"
        Me.item_type.ReadOnly = True
        '
        'item_description
        '
        Me.item_description.HeaderText = "Popis Výrobku"
        Me.item_description.Name = "item_description"
        Me.item_description.ReadOnly = True
        '
        'manufacturer
        '
        Me.manufacturer.HeaderText = "Výrobce"
        Me.manufacturer.Name = "manufacturer"
        Me.manufacturer.ReadOnly = True
        '
        'manufacture_date
        '
        Me.manufacture_date.HeaderText = "Datum Výroby"
        Me.manufacture_date.Name = "manufacture_date"
        Me.manufacture_date.ReadOnly = True
        '
        'itemListMenu
        '
        Me.itemListMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PřidatVýrobekToolStripMenuItem, Me.OdebratVýrobekToolStripMenuItem})
        Me.itemListMenu.Name = "itemListMenu"
        Me.itemListMenu.Size = New System.Drawing.Size(164, 48)
        '
        'PřidatVýrobekToolStripMenuItem
        '
        Me.PřidatVýrobekToolStripMenuItem.Name = "PřidatVýrobekToolStripMenuItem"
        Me.PřidatVýrobekToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PřidatVýrobekToolStripMenuItem.Text = "Přidat Výrobek"
        '
        'OdebratVýrobekToolStripMenuItem
        '
        Me.OdebratVýrobekToolStripMenuItem.Name = "OdebratVýrobekToolStripMenuItem"
        Me.OdebratVýrobekToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OdebratVýrobekToolStripMenuItem.Text = "Odebrat Výrobek"
        '
        'toMainMenu
        '
        Me.toMainMenu.Location = New System.Drawing.Point(29, 208)
        Me.toMainMenu.Name = "toMainMenu"
        Me.toMainMenu.Size = New System.Drawing.Size(132, 30)
        Me.toMainMenu.TabIndex = 6
        Me.toMainMenu.Text = "Zpět"
        Me.toMainMenu.UseVisualStyleBackColor = True
        '
        'saveOrder
        '
        Me.saveOrder.Location = New System.Drawing.Point(194, 208)
        Me.saveOrder.Name = "saveOrder"
        Me.saveOrder.Size = New System.Drawing.Size(115, 30)
        Me.saveOrder.TabIndex = 7
        Me.saveOrder.Text = "Uložit"
        Me.saveOrder.UseVisualStyleBackColor = True
        '
        'OrdersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1092, 262)
        Me.Controls.Add(Me.saveOrder)
        Me.Controls.Add(Me.toMainMenu)
        Me.Controls.Add(Me.itemsListView)
        Me.Controls.Add(Me.ordersGroupBox)
        Me.Name = "OrdersForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OrdersForm"
        Me.ordersGroupBox.ResumeLayout(False)
        Me.ordersGroupBox.PerformLayout()
        CType(Me.itemsListView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.itemListMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents employeeLabel As System.Windows.Forms.Label
    Friend WithEvents placeLabel As System.Windows.Forms.Label
    Friend WithEvents processedDateLabel As System.Windows.Forms.Label
    Friend WithEvents completeLabel As System.Windows.Forms.Label
    Friend WithEvents ordersGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents noButton As System.Windows.Forms.RadioButton
    Friend WithEvents yesButton As System.Windows.Forms.RadioButton
    Friend WithEvents employeeListBox As System.Windows.Forms.ComboBox
    Friend WithEvents placesListBox As System.Windows.Forms.ComboBox
    Friend WithEvents orderProcessedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents itemsListView As System.Windows.Forms.DataGridView
    Friend WithEvents itemListMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PřidatVýrobekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OdebratVýrobekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toMainMenu As System.Windows.Forms.Button
    Friend WithEvents id_items As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents item_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents item_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents is_fragile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents item_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents item_description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manufacturer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manufacture_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents saveOrder As System.Windows.Forms.Button
End Class
