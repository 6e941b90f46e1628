<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemsForm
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
        Me.backToMenu = New System.Windows.Forms.Button()
        Me.saveItem = New System.Windows.Forms.Button()
        Me.manufactureDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.manufactureDateLabel = New System.Windows.Forms.Label()
        Me.descriptionLabel = New System.Windows.Forms.Label()
        Me.manufacturerLabel = New System.Windows.Forms.Label()
        Me.typeLabel = New System.Windows.Forms.Label()
        Me.nameLabel = New System.Windows.Forms.Label()
        Me.manufacturerBox = New System.Windows.Forms.TextBox()
        Me.typeBox = New System.Windows.Forms.TextBox()
        Me.itemNameBox = New System.Windows.Forms.TextBox()
        Me.fragileYes = New System.Windows.Forms.RadioButton()
        Me.fragileNo = New System.Windows.Forms.RadioButton()
        Me.fragileBox = New System.Windows.Forms.GroupBox()
        Me.volumeBox = New System.Windows.Forms.TextBox()
        Me.volumeLabel = New System.Windows.Forms.Label()
        Me.descriptionTextBox = New System.Windows.Forms.TextBox()
        Me.toItemsShow = New System.Windows.Forms.Button()
        Me.fragileBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'backToMenu
        '
        Me.backToMenu.Location = New System.Drawing.Point(218, 284)
        Me.backToMenu.Name = "backToMenu"
        Me.backToMenu.Size = New System.Drawing.Size(116, 35)
        Me.backToMenu.TabIndex = 26
        Me.backToMenu.Text = "Zpět do Menu"
        Me.backToMenu.UseVisualStyleBackColor = True
        '
        'saveItem
        '
        Me.saveItem.Location = New System.Drawing.Point(218, 71)
        Me.saveItem.Name = "saveItem"
        Me.saveItem.Size = New System.Drawing.Size(116, 29)
        Me.saveItem.TabIndex = 25
        Me.saveItem.Text = "Uložit"
        Me.saveItem.UseVisualStyleBackColor = True
        '
        'manufactureDatePicker
        '
        Me.manufactureDatePicker.Location = New System.Drawing.Point(201, 124)
        Me.manufactureDatePicker.Name = "manufactureDatePicker"
        Me.manufactureDatePicker.Size = New System.Drawing.Size(149, 20)
        Me.manufactureDatePicker.TabIndex = 24
        '
        'manufactureDateLabel
        '
        Me.manufactureDateLabel.AutoSize = True
        Me.manufactureDateLabel.Location = New System.Drawing.Point(235, 108)
        Me.manufactureDateLabel.Name = "manufactureDateLabel"
        Me.manufactureDateLabel.Size = New System.Drawing.Size(72, 13)
        Me.manufactureDateLabel.TabIndex = 23
        Me.manufactureDateLabel.Text = "Datum výroby"
        '
        'descriptionLabel
        '
        Me.descriptionLabel.AutoSize = True
        Me.descriptionLabel.Location = New System.Drawing.Point(63, 208)
        Me.descriptionLabel.Name = "descriptionLabel"
        Me.descriptionLabel.Size = New System.Drawing.Size(74, 13)
        Me.descriptionLabel.TabIndex = 22
        Me.descriptionLabel.Text = "Popis výrobku"
        '
        'manufacturerLabel
        '
        Me.manufacturerLabel.AutoSize = True
        Me.manufacturerLabel.Location = New System.Drawing.Point(73, 158)
        Me.manufacturerLabel.Name = "manufacturerLabel"
        Me.manufacturerLabel.Size = New System.Drawing.Size(46, 13)
        Me.manufacturerLabel.TabIndex = 21
        Me.manufacturerLabel.Text = "Výrobce"
        '
        'typeLabel
        '
        Me.typeLabel.AutoSize = True
        Me.typeLabel.Location = New System.Drawing.Point(63, 108)
        Me.typeLabel.Name = "typeLabel"
        Me.typeLabel.Size = New System.Drawing.Size(66, 13)
        Me.typeLabel.TabIndex = 20
        Me.typeLabel.Text = "Typ výrobku"
        '
        'nameLabel
        '
        Me.nameLabel.AutoSize = True
        Me.nameLabel.Location = New System.Drawing.Point(57, 60)
        Me.nameLabel.Name = "nameLabel"
        Me.nameLabel.Size = New System.Drawing.Size(79, 13)
        Me.nameLabel.TabIndex = 19
        Me.nameLabel.Text = "Název výrobku"
        '
        'manufacturerBox
        '
        Me.manufacturerBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.manufacturerBox.Location = New System.Drawing.Point(22, 174)
        Me.manufacturerBox.MaxLength = 45
        Me.manufacturerBox.Name = "manufacturerBox"
        Me.manufacturerBox.Size = New System.Drawing.Size(149, 20)
        Me.manufacturerBox.TabIndex = 17
        Me.manufacturerBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'typeBox
        '
        Me.typeBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.typeBox.Location = New System.Drawing.Point(22, 124)
        Me.typeBox.MaxLength = 45
        Me.typeBox.Name = "typeBox"
        Me.typeBox.Size = New System.Drawing.Size(149, 20)
        Me.typeBox.TabIndex = 16
        Me.typeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'itemNameBox
        '
        Me.itemNameBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.itemNameBox.Location = New System.Drawing.Point(22, 76)
        Me.itemNameBox.MaxLength = 45
        Me.itemNameBox.Name = "itemNameBox"
        Me.itemNameBox.Size = New System.Drawing.Size(149, 20)
        Me.itemNameBox.TabIndex = 15
        Me.itemNameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fragileYes
        '
        Me.fragileYes.AutoSize = True
        Me.fragileYes.Location = New System.Drawing.Point(24, 15)
        Me.fragileYes.Name = "fragileYes"
        Me.fragileYes.Size = New System.Drawing.Size(44, 17)
        Me.fragileYes.TabIndex = 28
        Me.fragileYes.TabStop = True
        Me.fragileYes.Text = "Ano"
        Me.fragileYes.UseVisualStyleBackColor = True
        '
        'fragileNo
        '
        Me.fragileNo.AutoSize = True
        Me.fragileNo.Location = New System.Drawing.Point(91, 15)
        Me.fragileNo.Name = "fragileNo"
        Me.fragileNo.Size = New System.Drawing.Size(39, 17)
        Me.fragileNo.TabIndex = 29
        Me.fragileNo.TabStop = True
        Me.fragileNo.Text = "Ne"
        Me.fragileNo.UseVisualStyleBackColor = True
        '
        'fragileBox
        '
        Me.fragileBox.Controls.Add(Me.fragileYes)
        Me.fragileBox.Controls.Add(Me.fragileNo)
        Me.fragileBox.Location = New System.Drawing.Point(201, 158)
        Me.fragileBox.Name = "fragileBox"
        Me.fragileBox.Size = New System.Drawing.Size(149, 38)
        Me.fragileBox.TabIndex = 30
        Me.fragileBox.TabStop = False
        Me.fragileBox.Text = "Křehké"
        '
        'volumeBox
        '
        Me.volumeBox.Location = New System.Drawing.Point(313, 214)
        Me.volumeBox.MaxLength = 3
        Me.volumeBox.Name = "volumeBox"
        Me.volumeBox.Size = New System.Drawing.Size(37, 20)
        Me.volumeBox.TabIndex = 31
        '
        'volumeLabel
        '
        Me.volumeLabel.AutoSize = True
        Me.volumeLabel.Location = New System.Drawing.Point(196, 217)
        Me.volumeLabel.Name = "volumeLabel"
        Me.volumeLabel.Size = New System.Drawing.Size(111, 13)
        Me.volumeLabel.TabIndex = 32
        Me.volumeLabel.Text = "Velikost výrobku v m3"
        '
        'descriptionTextBox
        '
        Me.descriptionTextBox.Location = New System.Drawing.Point(22, 233)
        Me.descriptionTextBox.MaxLength = 250
        Me.descriptionTextBox.Multiline = True
        Me.descriptionTextBox.Name = "descriptionTextBox"
        Me.descriptionTextBox.Size = New System.Drawing.Size(149, 86)
        Me.descriptionTextBox.TabIndex = 33
        '
        'toItemsShow
        '
        Me.toItemsShow.Location = New System.Drawing.Point(218, 32)
        Me.toItemsShow.Name = "toItemsShow"
        Me.toItemsShow.Size = New System.Drawing.Size(115, 28)
        Me.toItemsShow.TabIndex = 34
        Me.toItemsShow.Text = "Zobrazit výrobky"
        Me.toItemsShow.UseVisualStyleBackColor = True
        '
        'ItemsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 348)
        Me.Controls.Add(Me.toItemsShow)
        Me.Controls.Add(Me.descriptionTextBox)
        Me.Controls.Add(Me.volumeLabel)
        Me.Controls.Add(Me.volumeBox)
        Me.Controls.Add(Me.fragileBox)
        Me.Controls.Add(Me.backToMenu)
        Me.Controls.Add(Me.saveItem)
        Me.Controls.Add(Me.manufactureDatePicker)
        Me.Controls.Add(Me.manufactureDateLabel)
        Me.Controls.Add(Me.descriptionLabel)
        Me.Controls.Add(Me.manufacturerLabel)
        Me.Controls.Add(Me.typeLabel)
        Me.Controls.Add(Me.nameLabel)
        Me.Controls.Add(Me.manufacturerBox)
        Me.Controls.Add(Me.typeBox)
        Me.Controls.Add(Me.itemNameBox)
        Me.Name = "ItemsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ItemsForm"
        Me.fragileBox.ResumeLayout(False)
        Me.fragileBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents backToMenu As System.Windows.Forms.Button
    Friend WithEvents saveItem As System.Windows.Forms.Button
    Friend WithEvents manufactureDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents manufactureDateLabel As System.Windows.Forms.Label
    Friend WithEvents descriptionLabel As System.Windows.Forms.Label
    Friend WithEvents manufacturerLabel As System.Windows.Forms.Label
    Friend WithEvents typeLabel As System.Windows.Forms.Label
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents manufacturerBox As System.Windows.Forms.TextBox
    Friend WithEvents typeBox As System.Windows.Forms.TextBox
    Friend WithEvents itemNameBox As System.Windows.Forms.TextBox
    Friend WithEvents fragileYes As System.Windows.Forms.RadioButton
    Friend WithEvents fragileNo As System.Windows.Forms.RadioButton
    Friend WithEvents fragileBox As System.Windows.Forms.GroupBox
    Friend WithEvents volumeBox As System.Windows.Forms.TextBox
    Friend WithEvents volumeLabel As System.Windows.Forms.Label
    Friend WithEvents descriptionTextBox As TextBox
    Friend WithEvents toItemsShow As Button
End Class
