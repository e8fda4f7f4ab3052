Partial Friend Class frmgwiu
	Inherits System.Windows.Forms.Form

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
    Public WithEvents optGWOnly As System.Windows.Forms.RadioButton
    Public WithEvents OptGWExtEnt As System.Windows.Forms.RadioButton
    Public WithEvents OptNDS As System.Windows.Forms.RadioButton
    Public WithEvents fraUserID As System.Windows.Forms.GroupBox
    Public WithEvents DomainPath As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents QuitBtn As System.Windows.Forms.Button
    Public WithEvents LoadBtn As System.Windows.Forms.Button
    Public WithEvents ImportBtn As System.Windows.Forms.Button
    Public WithEvents ConnectBtn As System.Windows.Forms.Button
    Public WithEvents DomainName As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Connect As System.Windows.Forms.MenuItem
    Public WithEvents LoadData As System.Windows.Forms.MenuItem
    Public WithEvents Import As System.Windows.Forms.MenuItem
    Public WithEvents Quit As System.Windows.Forms.MenuItem
    Public WithEvents FileMenu As System.Windows.Forms.MenuItem
    Public WithEvents About As System.Windows.Forms.MenuItem
    Public WithEvents HelpMenu As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents LogFile As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LogCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ErrCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DmnBrwseBtn As System.Windows.Forms.Button
    Friend WithEvents ImBrwseBtn As System.Windows.Forms.Button
    Friend WithEvents UniqueCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents UniqueCheckBox2 As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgwiu))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraUserID = New System.Windows.Forms.GroupBox
        Me.optGWOnly = New System.Windows.Forms.RadioButton
        Me.OptGWExtEnt = New System.Windows.Forms.RadioButton
        Me.OptNDS = New System.Windows.Forms.RadioButton
        Me.DomainPath = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.QuitBtn = New System.Windows.Forms.Button
        Me.LoadBtn = New System.Windows.Forms.Button
        Me.ImportBtn = New System.Windows.Forms.Button
        Me.ConnectBtn = New System.Windows.Forms.Button
        Me.DomainName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.FileMenu = New System.Windows.Forms.MenuItem
        Me.Connect = New System.Windows.Forms.MenuItem
        Me.LoadData = New System.Windows.Forms.MenuItem
        Me.Import = New System.Windows.Forms.MenuItem
        Me.Quit = New System.Windows.Forms.MenuItem
        Me.HelpMenu = New System.Windows.Forms.MenuItem
        Me.About = New System.Windows.Forms.MenuItem
        Me.LogFile = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.LogCheckBox1 = New System.Windows.Forms.CheckBox
        Me.ErrCheckBox1 = New System.Windows.Forms.CheckBox
        Me.DmnBrwseBtn = New System.Windows.Forms.Button
        Me.ImBrwseBtn = New System.Windows.Forms.Button
        Me.UniqueCheckBox1 = New System.Windows.Forms.CheckBox
        Me.UniqueCheckBox2 = New System.Windows.Forms.CheckBox
        Me.fraUserID.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUserID
        '
        Me.fraUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUserID.BackColor = System.Drawing.SystemColors.Control
        Me.fraUserID.Controls.Add(Me.optGWOnly)
        Me.fraUserID.Controls.Add(Me.OptGWExtEnt)
        Me.fraUserID.Controls.Add(Me.OptNDS)
        Me.fraUserID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraUserID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraUserID.Location = New System.Drawing.Point(536, 106)
        Me.fraUserID.Name = "fraUserID"
        Me.fraUserID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraUserID.Size = New System.Drawing.Size(105, 113)
        Me.fraUserID.TabIndex = 5
        Me.fraUserID.TabStop = False
        Me.fraUserID.Text = "Use&r ID Creation"
        '
        'optGWOnly
        '
        Me.optGWOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optGWOnly.BackColor = System.Drawing.SystemColors.Control
        Me.optGWOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGWOnly.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGWOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optGWOnly.Location = New System.Drawing.Point(8, 72)
        Me.optGWOnly.Name = "optGWOnly"
        Me.optGWOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGWOnly.Size = New System.Drawing.Size(89, 33)
        Me.optGWOnly.TabIndex = 7
        Me.optGWOnly.TabStop = True
        Me.optGWOnly.Text = "GW Only (NDS Exists)"
        Me.optGWOnly.UseVisualStyleBackColor = False
        '
        'OptGWExtEnt
        '
        Me.OptGWExtEnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptGWExtEnt.BackColor = System.Drawing.SystemColors.Control
        Me.OptGWExtEnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptGWExtEnt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptGWExtEnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGWExtEnt.Location = New System.Drawing.Point(8, 40)
        Me.OptGWExtEnt.Name = "OptGWExtEnt"
        Me.OptGWExtEnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptGWExtEnt.Size = New System.Drawing.Size(89, 33)
        Me.OptGWExtEnt.TabIndex = 6
        Me.OptGWExtEnt.TabStop = True
        Me.OptGWExtEnt.Text = "GW External Entity"
        Me.OptGWExtEnt.UseVisualStyleBackColor = False
        '
        'OptNDS
        '
        Me.OptNDS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptNDS.BackColor = System.Drawing.SystemColors.Control
        Me.OptNDS.Checked = True
        Me.OptNDS.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptNDS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNDS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptNDS.Location = New System.Drawing.Point(8, 16)
        Me.OptNDS.Name = "OptNDS"
        Me.OptNDS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptNDS.Size = New System.Drawing.Size(89, 25)
        Me.OptNDS.TabIndex = 5
        Me.OptNDS.TabStop = True
        Me.OptNDS.Text = "NDS and GW"
        Me.OptNDS.UseVisualStyleBackColor = False
        '
        'DomainPath
        '
        Me.DomainPath.AcceptsReturn = True
        Me.DomainPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DomainPath.BackColor = System.Drawing.SystemColors.Window
        Me.DomainPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DomainPath.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DomainPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DomainPath.Location = New System.Drawing.Point(16, 32)
        Me.DomainPath.MaxLength = 0
        Me.DomainPath.Name = "DomainPath"
        Me.DomainPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DomainPath.Size = New System.Drawing.Size(312, 20)
        Me.DomainPath.TabIndex = 0
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(16, 80)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(488, 20)
        Me.Text2.TabIndex = 2
        Me.Text2.Text = "c:\data.csv"
        '
        'List1
        '
        Me.List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.HorizontalScrollbar = True
        Me.List1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.List1.ItemHeight = 14
        Me.List1.Location = New System.Drawing.Point(16, 128)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.List1.Size = New System.Drawing.Size(513, 270)
        Me.List1.TabIndex = 4
        Me.List1.TabStop = False
        '
        'QuitBtn
        '
        Me.QuitBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuitBtn.BackColor = System.Drawing.SystemColors.Control
        Me.QuitBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.QuitBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuitBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QuitBtn.Location = New System.Drawing.Point(544, 282)
        Me.QuitBtn.Name = "QuitBtn"
        Me.QuitBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QuitBtn.Size = New System.Drawing.Size(81, 33)
        Me.QuitBtn.TabIndex = 7
        Me.QuitBtn.Text = "&Quit"
        Me.QuitBtn.UseVisualStyleBackColor = False
        '
        'LoadBtn
        '
        Me.LoadBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadBtn.BackColor = System.Drawing.SystemColors.Control
        Me.LoadBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoadBtn.Location = New System.Drawing.Point(544, 58)
        Me.LoadBtn.Name = "LoadBtn"
        Me.LoadBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadBtn.Size = New System.Drawing.Size(81, 33)
        Me.LoadBtn.TabIndex = 3
        Me.LoadBtn.Text = "&Load Data"
        Me.LoadBtn.UseVisualStyleBackColor = False
        '
        'ImportBtn
        '
        Me.ImportBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportBtn.BackColor = System.Drawing.SystemColors.Control
        Me.ImportBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImportBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImportBtn.Location = New System.Drawing.Point(544, 234)
        Me.ImportBtn.Name = "ImportBtn"
        Me.ImportBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ImportBtn.Size = New System.Drawing.Size(81, 33)
        Me.ImportBtn.TabIndex = 6
        Me.ImportBtn.Text = "&Import"
        Me.ImportBtn.UseVisualStyleBackColor = False
        '
        'ConnectBtn
        '
        Me.ConnectBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConnectBtn.BackColor = System.Drawing.SystemColors.Control
        Me.ConnectBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnectBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConnectBtn.Location = New System.Drawing.Point(544, 10)
        Me.ConnectBtn.Name = "ConnectBtn"
        Me.ConnectBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConnectBtn.Size = New System.Drawing.Size(81, 33)
        Me.ConnectBtn.TabIndex = 1
        Me.ConnectBtn.Text = "&Connect "
        Me.ConnectBtn.UseVisualStyleBackColor = False
        '
        'DomainName
        '
        Me.DomainName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DomainName.BackColor = System.Drawing.SystemColors.HighlightText
        Me.DomainName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DomainName.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomainName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DomainName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DomainName.Location = New System.Drawing.Point(368, 32)
        Me.DomainName.Name = "DomainName"
        Me.DomainName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DomainName.Size = New System.Drawing.Size(161, 19)
        Me.DomainName.TabIndex = 11
        Me.DomainName.Text = "NOT CONNECTED"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Data to Import:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(192, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Path to Domain:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(432, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Import File:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(368, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Current Domain:"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenu, Me.HelpMenu})
        '
        'FileMenu
        '
        Me.FileMenu.Index = 0
        Me.FileMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Connect, Me.LoadData, Me.Import, Me.Quit})
        Me.FileMenu.Text = "&File"
        '
        'Connect
        '
        Me.Connect.Index = 0
        Me.Connect.Text = "&Connect"
        '
        'LoadData
        '
        Me.LoadData.Index = 1
        Me.LoadData.Text = "&Load Data"
        '
        'Import
        '
        Me.Import.Index = 2
        Me.Import.Text = "&Import"
        '
        'Quit
        '
        Me.Quit.Index = 3
        Me.Quit.Text = "&Quit"
        '
        'HelpMenu
        '
        Me.HelpMenu.Index = 1
        Me.HelpMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.About})
        Me.HelpMenu.Text = "&Help"
        '
        'About
        '
        Me.About.Index = 0
        Me.About.Text = "&About"
        '
        'LogFile
        '
        Me.LogFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogFile.Location = New System.Drawing.Point(16, 424)
        Me.LogFile.Name = "LogFile"
        Me.LogFile.Size = New System.Drawing.Size(472, 20)
        Me.LogFile.TabIndex = 8
        Me.LogFile.Text = "C:\Temp\GWIU.ERR"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(16, 408)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Error Log File:"
        '
        'LogCheckBox1
        '
        Me.LogCheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogCheckBox1.Location = New System.Drawing.Point(544, 432)
        Me.LogCheckBox1.Name = "LogCheckBox1"
        Me.LogCheckBox1.Size = New System.Drawing.Size(96, 24)
        Me.LogCheckBox1.TabIndex = 12
        Me.LogCheckBox1.Text = "Log &Errors"
        '
        'ErrCheckBox1
        '
        Me.ErrCheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ErrCheckBox1.Location = New System.Drawing.Point(544, 400)
        Me.ErrCheckBox1.Name = "ErrCheckBox1"
        Me.ErrCheckBox1.Size = New System.Drawing.Size(104, 24)
        Me.ErrCheckBox1.TabIndex = 11
        Me.ErrCheckBox1.Text = "I&gnore Errors"
        '
        'DmnBrwseBtn
        '
        Me.DmnBrwseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DmnBrwseBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DmnBrwseBtn.Location = New System.Drawing.Point(328, 32)
        Me.DmnBrwseBtn.Name = "DmnBrwseBtn"
        Me.DmnBrwseBtn.Size = New System.Drawing.Size(24, 20)
        Me.DmnBrwseBtn.TabIndex = 15
        Me.DmnBrwseBtn.TabStop = False
        Me.DmnBrwseBtn.Text = "..."
        '
        'ImBrwseBtn
        '
        Me.ImBrwseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImBrwseBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImBrwseBtn.Location = New System.Drawing.Point(504, 80)
        Me.ImBrwseBtn.Name = "ImBrwseBtn"
        Me.ImBrwseBtn.Size = New System.Drawing.Size(24, 20)
        Me.ImBrwseBtn.TabIndex = 16
        Me.ImBrwseBtn.TabStop = False
        Me.ImBrwseBtn.Text = "..."
        '
        'UniqueCheckBox1
        '
        Me.UniqueCheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UniqueCheckBox1.Location = New System.Drawing.Point(544, 336)
        Me.UniqueCheckBox1.Name = "UniqueCheckBox1"
        Me.UniqueCheckBox1.Size = New System.Drawing.Size(104, 24)
        Me.UniqueCheckBox1.TabIndex = 9
        Me.UniqueCheckBox1.Text = "&Unique ID"
        '
        'UniqueCheckBox2
        '
        Me.UniqueCheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UniqueCheckBox2.Location = New System.Drawing.Point(544, 368)
        Me.UniqueCheckBox2.Name = "UniqueCheckBox2"
        Me.UniqueCheckBox2.Size = New System.Drawing.Size(104, 24)
        Me.UniqueCheckBox2.TabIndex = 10
        Me.UniqueCheckBox2.Text = "U&nique First && Last Name"
        '
        'frmgwiu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(650, 482)
        Me.Controls.Add(Me.UniqueCheckBox2)
        Me.Controls.Add(Me.UniqueCheckBox1)
        Me.Controls.Add(Me.ImBrwseBtn)
        Me.Controls.Add(Me.DmnBrwseBtn)
        Me.Controls.Add(Me.ErrCheckBox1)
        Me.Controls.Add(Me.LogCheckBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LogFile)
        Me.Controls.Add(Me.DomainPath)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.fraUserID)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.QuitBtn)
        Me.Controls.Add(Me.LoadBtn)
        Me.Controls.Add(Me.ImportBtn)
        Me.Controls.Add(Me.ConnectBtn)
        Me.Controls.Add(Me.DomainName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 29)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 520)
        Me.Name = "frmgwiu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GroupWise Import Utility"
        Me.fraUserID.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
