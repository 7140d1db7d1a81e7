<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class deve
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cle2 As System.Windows.Forms.TextBox
	Public WithEvents Cle1 As System.Windows.Forms.TextBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Command4 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(deve))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Command5 = New System.Windows.Forms.Button()
Me.Command1 = New System.Windows.Forms.Button()
Me.cle2 = New System.Windows.Forms.TextBox()
Me.Cle1 = New System.Windows.Forms.TextBox()
Me.Frame3 = New System.Windows.Forms.GroupBox()
Me.Command4 = New System.Windows.Forms.GroupBox()
Me.SuspendLayout()
'
'Command5
'
Me.Command5.AccessibleDescription = "annuler"
Me.Command5.AccessibleName = "annuler"
Me.Command5.BackColor = System.Drawing.Color.White
Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
Me.Command5.Font = New System.Drawing.Font("Verdana", 9!)
Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command5.Location = New System.Drawing.Point(233, 90)
Me.Command5.Name = "Command5"
Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command5.Size = New System.Drawing.Size(69, 23)
Me.Command5.TabIndex = 4
Me.Command5.Text = "Cancel"
Me.Command5.UseVisualStyleBackColor = False
'
'Command1
'
Me.Command1.AccessibleDescription = "valider"
Me.Command1.AccessibleName = "valider"
Me.Command1.BackColor = System.Drawing.Color.White
Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
Me.Command1.Font = New System.Drawing.Font("Verdana", 9!)
Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command1.Location = New System.Drawing.Point(162, 90)
Me.Command1.Name = "Command1"
Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command1.Size = New System.Drawing.Size(68, 23)
Me.Command1.TabIndex = 3
Me.Command1.Text = "Ok"
Me.Command1.UseVisualStyleBackColor = False
'
'cle2
'
Me.cle2.AcceptsReturn = True
Me.cle2.AccessibleDescription = "code d'activation"
Me.cle2.AccessibleName = "code d'activation"
Me.cle2.BackColor = System.Drawing.SystemColors.Window
Me.cle2.Cursor = System.Windows.Forms.Cursors.IBeam
Me.cle2.Font = New System.Drawing.Font("Verdana", 9!)
Me.cle2.ForeColor = System.Drawing.Color.MidnightBlue
Me.cle2.Location = New System.Drawing.Point(165, 56)
Me.cle2.MaxLength = 25
Me.cle2.Name = "cle2"
Me.cle2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cle2.Size = New System.Drawing.Size(137, 22)
Me.cle2.TabIndex = 2
'
'Cle1
'
Me.Cle1.AcceptsReturn = True
Me.Cle1.AccessibleDescription = "numéro de série"
Me.Cle1.AccessibleName = "numéro de série"
Me.Cle1.BackColor = System.Drawing.SystemColors.Window
Me.Cle1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Cle1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Cle1.ForeColor = System.Drawing.Color.MidnightBlue
Me.Cle1.Location = New System.Drawing.Point(165, 16)
Me.Cle1.MaxLength = 25
Me.Cle1.Name = "Cle1"
Me.Cle1.ReadOnly = True
Me.Cle1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Cle1.Size = New System.Drawing.Size(137, 22)
Me.Cle1.TabIndex = 1
'
'Frame3
'
Me.Frame3.BackColor = System.Drawing.Color.Transparent
Me.Frame3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame3.ForeColor = System.Drawing.Color.White
Me.Frame3.Location = New System.Drawing.Point(8, 50)
Me.Frame3.Name = "Frame3"
Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame3.Size = New System.Drawing.Size(151, 26)
Me.Frame3.TabIndex = 1
Me.Frame3.TabStop = False
Me.Frame3.Text = "Registration code"
'
'Command4
'
Me.Command4.BackColor = System.Drawing.Color.Transparent
Me.Command4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Command4.ForeColor = System.Drawing.Color.White
Me.Command4.Location = New System.Drawing.Point(8, 11)
Me.Command4.Name = "Command4"
Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command4.Size = New System.Drawing.Size(151, 24)
Me.Command4.TabIndex = 0
Me.Command4.TabStop = False
Me.Command4.Text = "Serial number"
'
'deve
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.DimGray
Me.ClientSize = New System.Drawing.Size(319, 127)
Me.Controls.Add(Me.Command5)
Me.Controls.Add(Me.Command1)
Me.Controls.Add(Me.cle2)
Me.Controls.Add(Me.Cle1)
Me.Controls.Add(Me.Frame3)
Me.Controls.Add(Me.Command4)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(34, 137)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "deve"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "unlock"
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
