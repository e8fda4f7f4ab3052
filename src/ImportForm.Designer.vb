Option Strict Off
Option Explicit On
Partial Class ImportForm
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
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
	Public WithEvents OkBtn As System.Windows.Forms.Button
	Public WithEvents lblUserBox As System.Windows.Forms.Label
	Public WithEvents lblCountBox As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents lblErrorBox As System.Windows.Forms.Label
	Friend WithEvents ErrListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OkBtn = New System.Windows.Forms.Button()
        Me.lblUserBox = New System.Windows.Forms.Label()
        Me.lblCountBox = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblErrorBox = New System.Windows.Forms.Label()
        Me.ErrListBox1 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OkBtn
        '
        Me.OkBtn.BackColor = System.Drawing.SystemColors.Control
        Me.OkBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.OkBtn.Enabled = False
        Me.OkBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OkBtn.Location = New System.Drawing.Point(272, 224)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OkBtn.Size = New System.Drawing.Size(81, 33)
        Me.OkBtn.TabIndex = 2
        Me.OkBtn.Text = "&Ok"
        '
        'lblUserBox
        '
        Me.lblUserBox.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserBox.Location = New System.Drawing.Point(168, 24)
        Me.lblUserBox.Name = "lblUserBox"
        Me.lblUserBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserBox.Size = New System.Drawing.Size(96, 17)
        Me.lblUserBox.TabIndex = 4
        '
        'lblCountBox
        '
        Me.lblCountBox.BackColor = System.Drawing.SystemColors.Control
        Me.lblCountBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCountBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountBox.Location = New System.Drawing.Point(72, 24)
        Me.lblCountBox.Name = "lblCountBox"
        Me.lblCountBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountBox.Size = New System.Drawing.Size(40, 17)
        Me.lblCountBox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Count:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(120, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(40, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Errors:"
        '
        'lblErrorBox
        '
        Me.lblErrorBox.Location = New System.Drawing.Point(96, 224)
        Me.lblErrorBox.Name = "lblErrorBox"
        Me.lblErrorBox.Size = New System.Drawing.Size(72, 16)
        Me.lblErrorBox.TabIndex = 6
        '
        'ErrListBox1
        '
        Me.ErrListBox1.HorizontalScrollbar = True
        Me.ErrListBox1.ItemHeight = 14
        Me.ErrListBox1.Location = New System.Drawing.Point(16, 72)
        Me.ErrListBox1.Name = "ErrListBox1"
        Me.ErrListBox1.Size = New System.Drawing.Size(336, 144)
        Me.ErrListBox1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Error Count:"
        '
        'ImportForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(370, 272)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ErrListBox1)
        Me.Controls.Add(Me.lblErrorBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.lblUserBox)
        Me.Controls.Add(Me.lblCountBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import in Progress..."
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
