<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryForm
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
        Me.itemsListView = New System.Windows.Forms.DataGridView()
        Me.itemListMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PřidatVýrobekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OdebratVýrobekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toItems = New System.Windows.Forms.Button()
        CType(Me.itemsListView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.itemListMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'itemsListView
        '
        Me.itemsListView.AllowUserToAddRows = False
        Me.itemsListView.AllowUserToDeleteRows = False
        Me.itemsListView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.itemsListView.Location = New System.Drawing.Point(12, 12)
        Me.itemsListView.Name = "itemsListView"
        Me.itemsListView.ReadOnly = True
        Me.itemsListView.RowHeadersVisible = False
        Me.itemsListView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.itemsListView.Size = New System.Drawing.Size(850, 284)
        Me.itemsListView.TabIndex = 5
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
        'toItems
        '
        Me.toItems.Location = New System.Drawing.Point(387, 305)
        Me.toItems.Name = "toItems"
        Me.toItems.Size = New System.Drawing.Size(75, 23)
        Me.toItems.TabIndex = 6
        Me.toItems.Text = "Zpět"
        Me.toItems.UseVisualStyleBackColor = True
        '
        'InventoryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 340)
        Me.Controls.Add(Me.toItems)
        Me.Controls.Add(Me.itemsListView)
        Me.Name = "InventoryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "InventoryForm"
        CType(Me.itemsListView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.itemListMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itemListMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PřidatVýrobekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OdebratVýrobekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toItems As System.Windows.Forms.Button
    Private WithEvents itemsListView As System.Windows.Forms.DataGridView
End Class
