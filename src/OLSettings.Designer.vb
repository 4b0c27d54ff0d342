<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OLSettings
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
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Text5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.Text = "Account"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(120, 8)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(201, 19)
        Me.Text1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.Text = "Password"
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(120, 32)
        Me.Text2.Name = "Text2"
        Me.Text2.PasswordChar = "*"c
        Me.Text2.Size = New System.Drawing.Size(201, 19)
        Me.Text2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 17)
        Me.Label3.Text = "E-mail address"
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(120, 56)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(201, 19)
        Me.Text3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 17)
        Me.Label4.Text = "Mail server"
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(120, 80)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(201, 19)
        Me.Text4.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.Text = "Sender's name"
        '
        'Text5
        '
        Me.Text5.Location = New System.Drawing.Point(120, 104)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(201, 19)
        Me.Text5.TabIndex = 4
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(120, 136)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(97, 33)
        Me.Command1.TabIndex = 5
        Me.Command1.Text = "OK"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(224, 136)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(97, 33)
        Me.Command2.TabIndex = 6
        Me.Command2.Text = "Cancel"
        '
        'OLSettings
        '
        Me.AcceptButton = Me.Command1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(329, 177)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Text5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command2)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OLSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
