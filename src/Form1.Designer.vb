<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents statusText As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents statusFrame As System.Windows.Forms.GroupBox
	Public WithEvents disableButton As System.Windows.Forms.Button
	Public WithEvents enableButton As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.statusFrame = New System.Windows.Forms.GroupBox
		Me.statusText = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.disableButton = New System.Windows.Forms.Button
		Me.enableButton = New System.Windows.Forms.Button
		Me.exitButton = New System.Windows.Forms.Button
		Me.editButton = New System.Windows.Forms.Button
		Me.statusFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'statusFrame
		'
		Me.statusFrame.BackColor = System.Drawing.SystemColors.Control
		Me.statusFrame.Controls.Add(Me.statusText)
		Me.statusFrame.Controls.Add(Me.Label1)
		Me.statusFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.statusFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.statusFrame.Location = New System.Drawing.Point(8, 0)
		Me.statusFrame.Name = "statusFrame"
		Me.statusFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.statusFrame.Size = New System.Drawing.Size(209, 41)
		Me.statusFrame.TabIndex = 3
		Me.statusFrame.TabStop = False
		Me.statusFrame.Text = "Current Status"
		'
		'statusText
		'
		Me.statusText.AcceptsReturn = True
		Me.statusText.BackColor = System.Drawing.SystemColors.Window
		Me.statusText.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.statusText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.statusText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.statusText.Location = New System.Drawing.Point(112, 13)
		Me.statusText.MaxLength = 0
		Me.statusText.Name = "statusText"
		Me.statusText.ReadOnly = True
		Me.statusText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.statusText.Size = New System.Drawing.Size(91, 20)
		Me.statusText.TabIndex = 5
		Me.statusText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(18, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(70, 17)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Ad-Blocking:"
		'
		'disableButton
		'
		Me.disableButton.BackColor = System.Drawing.SystemColors.Control
		Me.disableButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.disableButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.disableButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.disableButton.Location = New System.Drawing.Point(120, 48)
		Me.disableButton.Name = "disableButton"
		Me.disableButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.disableButton.Size = New System.Drawing.Size(97, 52)
		Me.disableButton.TabIndex = 2
		Me.disableButton.Text = "Turn HOSTS File Ad-Blocking OFF"
		Me.disableButton.UseVisualStyleBackColor = False
		'
		'enableButton
		'
		Me.enableButton.BackColor = System.Drawing.SystemColors.Control
		Me.enableButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.enableButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.enableButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.enableButton.Location = New System.Drawing.Point(8, 48)
		Me.enableButton.Name = "enableButton"
		Me.enableButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.enableButton.Size = New System.Drawing.Size(97, 52)
		Me.enableButton.TabIndex = 1
		Me.enableButton.Text = "Turn HOSTS File Ad-Blocking ON"
		Me.enableButton.UseVisualStyleBackColor = False
		'
		'exitButton
		'
		Me.exitButton.Location = New System.Drawing.Point(120, 106)
		Me.exitButton.Name = "exitButton"
		Me.exitButton.Size = New System.Drawing.Size(97, 23)
		Me.exitButton.TabIndex = 4
		Me.exitButton.Text = "Exit Program"
		Me.exitButton.UseVisualStyleBackColor = True
		'
		'editButton
		'
		Me.editButton.Location = New System.Drawing.Point(8, 106)
		Me.editButton.Name = "editButton"
		Me.editButton.Size = New System.Drawing.Size(97, 23)
		Me.editButton.TabIndex = 5
		Me.editButton.Text = "Edit File"
		Me.editButton.UseVisualStyleBackColor = True
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(225, 136)
		Me.Controls.Add(Me.editButton)
		Me.Controls.Add(Me.exitButton)
		Me.Controls.Add(Me.statusFrame)
		Me.Controls.Add(Me.disableButton)
		Me.Controls.Add(Me.enableButton)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(721, 616)
		Me.MaximizeBox = False
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "HOSTS Switcher"
		Me.statusFrame.ResumeLayout(False)
		Me.statusFrame.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents exitButton As System.Windows.Forms.Button
	Friend WithEvents editButton As System.Windows.Forms.Button
End Class
