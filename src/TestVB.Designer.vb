<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestVB
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents Enable As System.Windows.Forms.Button
	Public WithEvents Abort As System.Windows.Forms.Button
	Public WithEvents MarkCmd As System.Windows.Forms.Button
	Public WithEvents MarkStatus As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents CurText As System.Windows.Forms.TextBox
	Public WithEvents ChgText As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents LoadLazDoc As System.Windows.Forms.Button
	Public WithEvents JobFile As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Enable = New System.Windows.Forms.Button
        Me.Abort = New System.Windows.Forms.Button
        Me.MarkCmd = New System.Windows.Forms.Button
        Me.MarkStatus = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.CurText = New System.Windows.Forms.TextBox
        Me.ChgText = New System.Windows.Forms.Button
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.LoadLazDoc = New System.Windows.Forms.Button
        Me.JobFile = New System.Windows.Forms.TextBox
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Frame3.Controls.Add(Me.Enable)
        Me.Frame3.Controls.Add(Me.Abort)
        Me.Frame3.Controls.Add(Me.MarkCmd)
        Me.Frame3.Controls.Add(Me.MarkStatus)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(48, 232)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(225, 81)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Mark"
        '
        'Enable
        '
        Me.Enable.BackColor = System.Drawing.SystemColors.Control
        Me.Enable.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enable.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Enable.Location = New System.Drawing.Point(16, 24)
        Me.Enable.Name = "Enable"
        Me.Enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Enable.Size = New System.Drawing.Size(49, 33)
        Me.Enable.TabIndex = 9
        Me.Enable.Text = "Enable Run"
        Me.Enable.UseVisualStyleBackColor = False
        '
        'Abort
        '
        Me.Abort.BackColor = System.Drawing.SystemColors.Control
        Me.Abort.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Abort.Location = New System.Drawing.Point(169, 49)
        Me.Abort.Name = "Abort"
        Me.Abort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abort.Size = New System.Drawing.Size(48, 24)
        Me.Abort.TabIndex = 8
        Me.Abort.Text = "Abort"
        Me.Abort.UseVisualStyleBackColor = False
        '
        'MarkCmd
        '
        Me.MarkCmd.BackColor = System.Drawing.SystemColors.Control
        Me.MarkCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.MarkCmd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MarkCmd.Location = New System.Drawing.Point(169, 24)
        Me.MarkCmd.Name = "MarkCmd"
        Me.MarkCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MarkCmd.Size = New System.Drawing.Size(48, 26)
        Me.MarkCmd.TabIndex = 7
        Me.MarkCmd.Text = "Mark"
        Me.MarkCmd.UseVisualStyleBackColor = False
        '
        'MarkStatus
        '
        Me.MarkStatus.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.MarkStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.MarkStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MarkStatus.Location = New System.Drawing.Point(72, 24)
        Me.MarkStatus.Name = "MarkStatus"
        Me.MarkStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MarkStatus.Size = New System.Drawing.Size(137, 33)
        Me.MarkStatus.TabIndex = 6
        Me.MarkStatus.Text = "Status:"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Frame2.Controls.Add(Me.CurText)
        Me.Frame2.Controls.Add(Me.ChgText)
        Me.Frame2.Controls.Add(Me.Text2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(48, 120)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(225, 89)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Text (Line 0, Item 0, Layer 0)"
        '
        'CurText
        '
        Me.CurText.AcceptsReturn = True
        Me.CurText.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CurText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CurText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CurText.Location = New System.Drawing.Point(75, 24)
        Me.CurText.MaxLength = 0
        Me.CurText.Name = "CurText"
        Me.CurText.ReadOnly = True
        Me.CurText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CurText.Size = New System.Drawing.Size(134, 20)
        Me.CurText.TabIndex = 11
        '
        'ChgText
        '
        Me.ChgText.BackColor = System.Drawing.SystemColors.Control
        Me.ChgText.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChgText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChgText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChgText.Location = New System.Drawing.Point(8, 56)
        Me.ChgText.Name = "ChgText"
        Me.ChgText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChgText.Size = New System.Drawing.Size(57, 30)
        Me.ChgText.TabIndex = 10
        Me.ChgText.Text = "Change"
        Me.ChgText.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(75, 56)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(134, 20)
        Me.Text2.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 25)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Current Text"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Frame1.Controls.Add(Me.LoadLazDoc)
        Me.Frame1.Controls.Add(Me.JobFile)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(48, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(225, 73)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Load ProLase  .LAZ file"
        '
        'LoadLazDoc
        '
        Me.LoadLazDoc.BackColor = System.Drawing.SystemColors.Control
        Me.LoadLazDoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadLazDoc.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadLazDoc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoadLazDoc.Location = New System.Drawing.Point(8, 32)
        Me.LoadLazDoc.Name = "LoadLazDoc"
        Me.LoadLazDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadLazDoc.Size = New System.Drawing.Size(57, 27)
        Me.LoadLazDoc.TabIndex = 2
        Me.LoadLazDoc.Text = "Browse"
        Me.LoadLazDoc.UseVisualStyleBackColor = False
        '
        'JobFile
        '
        Me.JobFile.AcceptsReturn = True
        Me.JobFile.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.JobFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.JobFile.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.JobFile.Location = New System.Drawing.Point(75, 32)
        Me.JobFile.MaxLength = 0
        Me.JobFile.Name = "JobFile"
        Me.JobFile.ReadOnly = True
        Me.JobFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.JobFile.Size = New System.Drawing.Size(134, 20)
        Me.JobFile.TabIndex = 1
        Me.JobFile.Text = "Nothing Loaded..."
        '
        'TestVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(343, 345)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "TestVB"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Sample VB Program using ProLase Server"
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
