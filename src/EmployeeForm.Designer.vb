<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeForm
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
        Me.employeeAdministration = New System.Windows.Forms.GroupBox()
        Me.backToMenu = New System.Windows.Forms.Button()
        Me.saveEmployee = New System.Windows.Forms.Button()
        Me.startDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.startDateLabel = New System.Windows.Forms.Label()
        Me.workPosLabel = New System.Windows.Forms.Label()
        Me.surnameLabel = New System.Windows.Forms.Label()
        Me.nameLabel = New System.Windows.Forms.Label()
        Me.empPosBox = New System.Windows.Forms.TextBox()
        Me.empSurnameBox = New System.Windows.Forms.TextBox()
        Me.empNameBox = New System.Windows.Forms.TextBox()
        Me.SearchEmployee = New System.Windows.Forms.RadioButton()
        Me.AddEmployee = New System.Windows.Forms.RadioButton()
        Me.employeeAdministration.SuspendLayout()
        Me.SuspendLayout()
        '
        'employeeAdministration
        '
        Me.employeeAdministration.Controls.Add(Me.backToMenu)
        Me.employeeAdministration.Controls.Add(Me.saveEmployee)
        Me.employeeAdministration.Controls.Add(Me.startDatePicker)
        Me.employeeAdministration.Controls.Add(Me.startDateLabel)
        Me.employeeAdministration.Controls.Add(Me.workPosLabel)
        Me.employeeAdministration.Controls.Add(Me.surnameLabel)
        Me.employeeAdministration.Controls.Add(Me.nameLabel)
        Me.employeeAdministration.Controls.Add(Me.empPosBox)
        Me.employeeAdministration.Controls.Add(Me.empSurnameBox)
        Me.employeeAdministration.Controls.Add(Me.empNameBox)
        Me.employeeAdministration.Controls.Add(Me.SearchEmployee)
        Me.employeeAdministration.Controls.Add(Me.AddEmployee)
        Me.employeeAdministration.Location = New System.Drawing.Point(12, 25)
        Me.employeeAdministration.Name = "employeeAdministration"
        Me.employeeAdministration.Size = New System.Drawing.Size(376, 323)
        Me.employeeAdministration.TabIndex = 0
        Me.employeeAdministration.TabStop = False
        Me.employeeAdministration.Text = "Správa zaměstnanců"
        '
        'backToMenu
        '
        Me.backToMenu.Location = New System.Drawing.Point(222, 266)
        Me.backToMenu.Name = "backToMenu"
        Me.backToMenu.Size = New System.Drawing.Size(115, 35)
        Me.backToMenu.TabIndex = 14
        Me.backToMenu.Text = "Zpět do Menu"
        Me.backToMenu.UseVisualStyleBackColor = True
        '
        'saveEmployee
        '
        Me.saveEmployee.Location = New System.Drawing.Point(222, 85)
        Me.saveEmployee.Name = "saveEmployee"
        Me.saveEmployee.Size = New System.Drawing.Size(116, 29)
        Me.saveEmployee.TabIndex = 13
        Me.saveEmployee.Text = "Uložit"
        Me.saveEmployee.UseVisualStyleBackColor = True
        '
        'startDatePicker
        '
        Me.startDatePicker.Location = New System.Drawing.Point(27, 235)
        Me.startDatePicker.Name = "startDatePicker"
        Me.startDatePicker.Size = New System.Drawing.Size(149, 20)
        Me.startDatePicker.TabIndex = 12
        '
        'startDateLabel
        '
        Me.startDateLabel.AutoSize = True
        Me.startDateLabel.Location = New System.Drawing.Point(61, 219)
        Me.startDateLabel.Name = "startDateLabel"
        Me.startDateLabel.Size = New System.Drawing.Size(79, 13)
        Me.startDateLabel.TabIndex = 11
        Me.startDateLabel.Text = "Datum nástupu"
        '
        'workPosLabel
        '
        Me.workPosLabel.AutoSize = True
        Me.workPosLabel.Location = New System.Drawing.Point(58, 172)
        Me.workPosLabel.Name = "workPosLabel"
        Me.workPosLabel.Size = New System.Drawing.Size(85, 13)
        Me.workPosLabel.TabIndex = 8
        Me.workPosLabel.Text = "Pracovní pozice"
        '
        'surnameLabel
        '
        Me.surnameLabel.AutoSize = True
        Me.surnameLabel.Location = New System.Drawing.Point(77, 122)
        Me.surnameLabel.Name = "surnameLabel"
        Me.surnameLabel.Size = New System.Drawing.Size(46, 13)
        Me.surnameLabel.TabIndex = 7
        Me.surnameLabel.Text = "Přijmení"
        '
        'nameLabel
        '
        Me.nameLabel.AutoSize = True
        Me.nameLabel.Location = New System.Drawing.Point(81, 74)
        Me.nameLabel.Name = "nameLabel"
        Me.nameLabel.Size = New System.Drawing.Size(38, 13)
        Me.nameLabel.TabIndex = 6
        Me.nameLabel.Text = "Jméno"
        '
        'empPosBox
        '
        Me.empPosBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.empPosBox.Location = New System.Drawing.Point(27, 188)
        Me.empPosBox.MaxLength = 45
        Me.empPosBox.Name = "empPosBox"
        Me.empPosBox.Size = New System.Drawing.Size(149, 20)
        Me.empPosBox.TabIndex = 4
        Me.empPosBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'empSurnameBox
        '
        Me.empSurnameBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.empSurnameBox.Location = New System.Drawing.Point(27, 138)
        Me.empSurnameBox.MaxLength = 45
        Me.empSurnameBox.Name = "empSurnameBox"
        Me.empSurnameBox.Size = New System.Drawing.Size(149, 20)
        Me.empSurnameBox.TabIndex = 3
        Me.empSurnameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'empNameBox
        '
        Me.empNameBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.empNameBox.Location = New System.Drawing.Point(27, 90)
        Me.empNameBox.MaxLength = 45
        Me.empNameBox.Name = "empNameBox"
        Me.empNameBox.Size = New System.Drawing.Size(149, 20)
        Me.empNameBox.TabIndex = 2
        Me.empNameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SearchEmployee
        '
        Me.SearchEmployee.AutoSize = True
        Me.SearchEmployee.Location = New System.Drawing.Point(206, 37)
        Me.SearchEmployee.Name = "SearchEmployee"
        Me.SearchEmployee.Size = New System.Drawing.Size(132, 17)
        Me.SearchEmployee.TabIndex = 1
        Me.SearchEmployee.TabStop = True
        Me.SearchEmployee.Text = "Vyhledat zaměstnance"
        Me.SearchEmployee.UseVisualStyleBackColor = True
        '
        'AddEmployee
        '
        Me.AddEmployee.AutoSize = True
        Me.AddEmployee.Location = New System.Drawing.Point(44, 37)
        Me.AddEmployee.Name = "AddEmployee"
        Me.AddEmployee.Size = New System.Drawing.Size(119, 17)
        Me.AddEmployee.TabIndex = 0
        Me.AddEmployee.TabStop = True
        Me.AddEmployee.Text = "Přidat zaměstnance"
        Me.AddEmployee.UseVisualStyleBackColor = True
        '
        'EmployeeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 360)
        Me.Controls.Add(Me.employeeAdministration)
        Me.Name = "EmployeeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EmployeeForm"
        Me.employeeAdministration.ResumeLayout(False)
        Me.employeeAdministration.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents employeeAdministration As System.Windows.Forms.GroupBox
    Friend WithEvents workPosLabel As System.Windows.Forms.Label
    Friend WithEvents surnameLabel As System.Windows.Forms.Label
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents empPosBox As System.Windows.Forms.TextBox
    Friend WithEvents empSurnameBox As System.Windows.Forms.TextBox
    Friend WithEvents empNameBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchEmployee As System.Windows.Forms.RadioButton
    Friend WithEvents AddEmployee As System.Windows.Forms.RadioButton
    Friend WithEvents startDateLabel As System.Windows.Forms.Label
    Friend WithEvents startDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents saveEmployee As System.Windows.Forms.Button
    Friend WithEvents backToMenu As System.Windows.Forms.Button
End Class
