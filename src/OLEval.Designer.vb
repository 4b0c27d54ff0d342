<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class OLEval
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
	Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
	Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OLEval))
	Me.components = New System.ComponentModel.Container()
	Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
	Me.Text1 = New System.Windows.Forms.TextBox
	Me.Command2 = New System.Windows.Forms.Button
	Me.Command1 = New System.Windows.Forms.Button
	Me.SuspendLayout()
	ToolTip1.Active = True
	Me.Text = "Evaluation"
	Me.ClientSize = New System.Drawing.Size(524, 362)
	Me.Location = New System.Drawing.Point(4, 23)
	Me.Icon = CType(resources.GetObject("OLEval.Icon"), System.Drawing.Icon)
	Me.MaximizeBox = False
	Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
	Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
	Me.BackColor = System.Drawing.SystemColors.Control
	Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
	Me.ControlBox = True
	Me.Enabled = True
	Me.KeyPreview = False
	Me.MinimizeBox = True
	Me.Cursor = System.Windows.Forms.Cursors.Default
	Me.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me.ShowInTaskbar = True
	Me.HelpButton = False
	Me.WindowState = System.Windows.Forms.FormWindowState.Normal
	Me.Name = "OLEval"
	Text1.AutoSize = False
	Text1.Enabled = False
	Text1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	Text1.Size = New System.Drawing.Size(521, 289)
	Text1.Location = New System.Drawing.Point(0, 8)
	Text1.Multiline = True
	Text1.TabIndex = 2
	Text1.Text = "This is an evaluation version of the software."
	Text1.AcceptsReturn = True
	Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
	Text1.BackColor = System.Drawing.SystemColors.Window
	Text1.CausesValidation = True
	Text1.ForeColor = System.Drawing.SystemColors.WindowText
	Text1.HideSelection = True
	Text1.ReadOnly = False
	Text1.MaxLength = 0
	Text1.Cursor = System.Windows.Forms.Cursors.IBeam
	Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
	Text1.ScrollBars = System.Windows.Forms.ScrollBars.None
	Text1.TabStop = True
	Text1.Visible = True
	Text1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
	Text1.Name = "Text1"
	Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	Command2.Text = "Close this window"
	Command2.Size = New System.Drawing.Size(521, 25)
	Command2.Location = New System.Drawing.Point(0, 336)
	Command2.TabIndex = 1
	Command2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	Command2.BackColor = System.Drawing.SystemColors.Control
	Command2.CausesValidation = True
	Command2.Enabled = True
	Command2.ForeColor = System.Drawing.SystemColors.ControlText
	Command2.Cursor = System.Windows.Forms.Cursors.Default
	Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
	Command2.TabStop = True
	Command2.Name = "Command2"
	Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	Command1.Text = "Close this window and when I next press the send message button, allow it to be sen" & "t as an evaluation"
	Command1.Size = New System.Drawing.Size(521, 25)
	Command1.Location = New System.Drawing.Point(0, 304)
	Command1.TabIndex = 0
	Command1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	Command1.BackColor = System.Drawing.SystemColors.Control
	Command1.CausesValidation = True
	Command1.Enabled = True
	Command1.ForeColor = System.Drawing.SystemColors.ControlText
	Command1.Cursor = System.Windows.Forms.Cursors.Default
	Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
	Command1.TabStop = True
	Command1.Name = "Command1"
	Me.Controls.Add(Text1)
	Me.Controls.Add(Command2)
	Me.Controls.Add(Command1)
	Me.ResumeLayout(False)
	Me.PerformLayout()
End Sub
#End Region
End Class
