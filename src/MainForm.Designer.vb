<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.toEmployeeAdministration = New System.Windows.Forms.Button()
        Me.toOrdersProcessed = New System.Windows.Forms.Button()
        Me.exitButton = New System.Windows.Forms.Button()
        Me.toItemsAdministration = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'toEmployeeAdministration
        '
        Me.toEmployeeAdministration.Location = New System.Drawing.Point(84, 51)
        Me.toEmployeeAdministration.Name = "toEmployeeAdministration"
        Me.toEmployeeAdministration.Size = New System.Drawing.Size(151, 58)
        Me.toEmployeeAdministration.TabIndex = 0
        Me.toEmployeeAdministration.Text = "Správa zaměstnanců"
        Me.toEmployeeAdministration.UseVisualStyleBackColor = True
        '
        'toOrdersProcessed
        '
        Me.toOrdersProcessed.Location = New System.Drawing.Point(262, 51)
        Me.toOrdersProcessed.Name = "toOrdersProcessed"
        Me.toOrdersProcessed.Size = New System.Drawing.Size(156, 58)
        Me.toOrdersProcessed.TabIndex = 1
        Me.toOrdersProcessed.Text = "Zpracované objednávky"
        Me.toOrdersProcessed.UseVisualStyleBackColor = True
        '
        'exitButton
        '
        Me.exitButton.Location = New System.Drawing.Point(183, 115)
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Size = New System.Drawing.Size(129, 32)
        Me.exitButton.TabIndex = 2
        Me.exitButton.Text = "Konec"
        Me.exitButton.UseVisualStyleBackColor = True
        '
        'toItemsAdministration
        '
        Me.toItemsAdministration.Location = New System.Drawing.Point(183, 12)
        Me.toItemsAdministration.Name = "toItemsAdministration"
        Me.toItemsAdministration.Size = New System.Drawing.Size(128, 30)
        Me.toItemsAdministration.TabIndex = 3
        Me.toItemsAdministration.Text = "Správa výrobků"
        Me.toItemsAdministration.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 159)
        Me.Controls.Add(Me.toItemsAdministration)
        Me.Controls.Add(Me.exitButton)
        Me.Controls.Add(Me.toOrdersProcessed)
        Me.Controls.Add(Me.toEmployeeAdministration)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents toEmployeeAdministration As System.Windows.Forms.Button
    Friend WithEvents toOrdersProcessed As System.Windows.Forms.Button
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents toItemsAdministration As System.Windows.Forms.Button

End Class
