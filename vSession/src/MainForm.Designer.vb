Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CloseButton = New System.Windows.Forms.Button
		Me.wSession = New AxWSESSIONLib.AxSession
		Me.OpenButton = New System.Windows.Forms.Button
		Me.SaveButton = New System.Windows.Forms.Button
		Me.TerminalButton = New System.Windows.Forms.Button
		Me.CommsButton = New System.Windows.Forms.Button
		Me.ColorsButton = New System.Windows.Forms.Button
		Me.CharactersButton = New System.Windows.Forms.Button
		Me.PrefsButton = New System.Windows.Forms.Button
		Me.KeyboardButton = New System.Windows.Forms.Button
		Me.CommandInput = New System.Windows.Forms.TextBox
		Me.RunCommandButton = New System.Windows.Forms.Button
		Me.FileInput = New System.Windows.Forms.TextBox
		Me.RunFileButton = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.ShowTopLine = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.WatchText = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.WatchCount = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		CType(Me.wSession, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CloseButton
		'
		Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
		Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CloseButton.Location = New System.Drawing.Point(520, 368)
		Me.CloseButton.Name = "CloseButton"
		Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseButton.Size = New System.Drawing.Size(104, 25)
		Me.CloseButton.TabIndex = 15
		Me.CloseButton.Text = "Close"
		'
		'wSession
		'
		Me.wSession.Enabled = True
		Me.wSession.Location = New System.Drawing.Point(16, 16)
		Me.wSession.Name = "wSession"
		Me.wSession.OcxState = CType(resources.GetObject("wSession.OcxState"), System.Windows.Forms.AxHost.State)
		Me.wSession.Size = New System.Drawing.Size(489, 305)
		Me.wSession.TabIndex = 14
		'
		'OpenButton
		'
		Me.OpenButton.BackColor = System.Drawing.SystemColors.Control
		Me.OpenButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpenButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpenButton.Location = New System.Drawing.Point(520, 16)
		Me.OpenButton.Name = "OpenButton"
		Me.OpenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpenButton.Size = New System.Drawing.Size(104, 25)
		Me.OpenButton.TabIndex = 11
		Me.OpenButton.Text = "Open Session..."
		'
		'SaveButton
		'
		Me.SaveButton.BackColor = System.Drawing.SystemColors.Control
		Me.SaveButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.SaveButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SaveButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SaveButton.Location = New System.Drawing.Point(520, 56)
		Me.SaveButton.Name = "SaveButton"
		Me.SaveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SaveButton.Size = New System.Drawing.Size(104, 25)
		Me.SaveButton.TabIndex = 10
		Me.SaveButton.Text = "Save Session..."
		'
		'TerminalButton
		'
		Me.TerminalButton.BackColor = System.Drawing.SystemColors.Control
		Me.TerminalButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.TerminalButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TerminalButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TerminalButton.Location = New System.Drawing.Point(520, 96)
		Me.TerminalButton.Name = "TerminalButton"
		Me.TerminalButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TerminalButton.Size = New System.Drawing.Size(104, 25)
		Me.TerminalButton.TabIndex = 9
		Me.TerminalButton.Text = "Terminal..."
		'
		'CommsButton
		'
		Me.CommsButton.BackColor = System.Drawing.SystemColors.Control
		Me.CommsButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CommsButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CommsButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CommsButton.Location = New System.Drawing.Point(520, 136)
		Me.CommsButton.Name = "CommsButton"
		Me.CommsButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CommsButton.Size = New System.Drawing.Size(104, 25)
		Me.CommsButton.TabIndex = 8
		Me.CommsButton.Text = "Communications..."
		'
		'ColorsButton
		'
		Me.ColorsButton.BackColor = System.Drawing.SystemColors.Control
		Me.ColorsButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorsButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorsButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ColorsButton.Location = New System.Drawing.Point(520, 176)
		Me.ColorsButton.Name = "ColorsButton"
		Me.ColorsButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorsButton.Size = New System.Drawing.Size(104, 25)
		Me.ColorsButton.TabIndex = 7
		Me.ColorsButton.Text = "Colors..."
		'
		'CharactersButton
		'
		Me.CharactersButton.BackColor = System.Drawing.SystemColors.Control
		Me.CharactersButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CharactersButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CharactersButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CharactersButton.Location = New System.Drawing.Point(520, 216)
		Me.CharactersButton.Name = "CharactersButton"
		Me.CharactersButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CharactersButton.Size = New System.Drawing.Size(104, 25)
		Me.CharactersButton.TabIndex = 6
		Me.CharactersButton.Text = "Character..."
		'
		'PrefsButton
		'
		Me.PrefsButton.BackColor = System.Drawing.SystemColors.Control
		Me.PrefsButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrefsButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrefsButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrefsButton.Location = New System.Drawing.Point(520, 256)
		Me.PrefsButton.Name = "PrefsButton"
		Me.PrefsButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrefsButton.Size = New System.Drawing.Size(104, 25)
		Me.PrefsButton.TabIndex = 5
		Me.PrefsButton.Text = "Preferences..."
		'
		'KeyboardButton
		'
		Me.KeyboardButton.BackColor = System.Drawing.SystemColors.Control
		Me.KeyboardButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.KeyboardButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyboardButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.KeyboardButton.Location = New System.Drawing.Point(520, 296)
		Me.KeyboardButton.Name = "KeyboardButton"
		Me.KeyboardButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.KeyboardButton.Size = New System.Drawing.Size(104, 25)
		Me.KeyboardButton.TabIndex = 4
		Me.KeyboardButton.Text = "Keyboard..."
		'
		'CommandInput
		'
		Me.CommandInput.AcceptsReturn = True
		Me.CommandInput.AutoSize = False
		Me.CommandInput.BackColor = System.Drawing.SystemColors.Window
		Me.CommandInput.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.CommandInput.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CommandInput.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CommandInput.Location = New System.Drawing.Point(120, 336)
		Me.CommandInput.MaxLength = 0
		Me.CommandInput.Name = "CommandInput"
		Me.CommandInput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CommandInput.Size = New System.Drawing.Size(272, 21)
		Me.CommandInput.TabIndex = 3
		Me.CommandInput.Text = "Display Text ""Arbitrary Text"":cr:lf"
		'
		'RunCommandButton
		'
		Me.RunCommandButton.BackColor = System.Drawing.SystemColors.Control
		Me.RunCommandButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.RunCommandButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RunCommandButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RunCommandButton.Location = New System.Drawing.Point(400, 336)
		Me.RunCommandButton.Name = "RunCommandButton"
		Me.RunCommandButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RunCommandButton.Size = New System.Drawing.Size(104, 25)
		Me.RunCommandButton.TabIndex = 2
		Me.RunCommandButton.Text = "Run"
		'
		'FileInput
		'
		Me.FileInput.AcceptsReturn = True
		Me.FileInput.AutoSize = False
		Me.FileInput.BackColor = System.Drawing.SystemColors.Window
		Me.FileInput.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FileInput.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FileInput.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FileInput.Location = New System.Drawing.Point(120, 368)
		Me.FileInput.MaxLength = 0
		Me.FileInput.Name = "FileInput"
		Me.FileInput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FileInput.Size = New System.Drawing.Size(272, 21)
		Me.FileInput.TabIndex = 1
		Me.FileInput.Text = "WintSys\Script\Dialer"
		'
		'RunFileButton
		'
		Me.RunFileButton.BackColor = System.Drawing.SystemColors.Control
		Me.RunFileButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.RunFileButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RunFileButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RunFileButton.Location = New System.Drawing.Point(400, 368)
		Me.RunFileButton.Name = "RunFileButton"
		Me.RunFileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RunFileButton.Size = New System.Drawing.Size(104, 25)
		Me.RunFileButton.TabIndex = 0
		Me.RunFileButton.Text = "Run"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 336)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(96, 19)
		Me.Label1.TabIndex = 13
		Me.Label1.Text = "Script Command:"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 368)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 19)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "Script File:"
		'
		'ShowTopLine
		'
		Me.ShowTopLine.Location = New System.Drawing.Point(144, 400)
		Me.ShowTopLine.Name = "ShowTopLine"
		Me.ShowTopLine.Size = New System.Drawing.Size(224, 23)
		Me.ShowTopLine.TabIndex = 16
		Me.ShowTopLine.Text = "Show top line of screen in a message box."
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(16, 440)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 16)
		Me.Label3.TabIndex = 17
		Me.Label3.Text = "The following text"
		'
		'WatchText
		'
		Me.WatchText.Location = New System.Drawing.Point(128, 440)
		Me.WatchText.Name = "WatchText"
		Me.WatchText.Size = New System.Drawing.Size(104, 20)
		Me.WatchText.TabIndex = 18
		Me.WatchText.Text = ""
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(248, 440)
		Me.Label4.Name = "Label4"
		Me.Label4.TabIndex = 19
		Me.Label4.Text = "has been received"
		'
		'WatchCount
		'
		Me.WatchCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.WatchCount.Location = New System.Drawing.Point(360, 440)
		Me.WatchCount.Name = "WatchCount"
		Me.WatchCount.Size = New System.Drawing.Size(56, 23)
		Me.WatchCount.TabIndex = 20
		Me.WatchCount.Text = "0"
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(432, 440)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(56, 23)
		Me.Label5.TabIndex = 21
		Me.Label5.Text = "times."
		'
		'MainForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(640, 472)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.WatchCount)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.WatchText)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.ShowTopLine)
		Me.Controls.Add(Me.CloseButton)
		Me.Controls.Add(Me.wSession)
		Me.Controls.Add(Me.OpenButton)
		Me.Controls.Add(Me.SaveButton)
		Me.Controls.Add(Me.TerminalButton)
		Me.Controls.Add(Me.CommsButton)
		Me.Controls.Add(Me.ColorsButton)
		Me.Controls.Add(Me.CharactersButton)
		Me.Controls.Add(Me.PrefsButton)
		Me.Controls.Add(Me.KeyboardButton)
		Me.Controls.Add(Me.CommandInput)
		Me.Controls.Add(Me.FileInput)
		Me.Controls.Add(Me.RunCommandButton)
		Me.Controls.Add(Me.RunFileButton)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(214, 196)
		Me.Name = "MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "vSession"
		CType(Me.wSession, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Public WithEvents CloseButton As System.Windows.Forms.Button
    Public WithEvents wSession As AxWSESSIONLib.AxSession
    Public WithEvents OpenButton As System.Windows.Forms.Button
    Public WithEvents SaveButton As System.Windows.Forms.Button
    Public WithEvents TerminalButton As System.Windows.Forms.Button
    Public WithEvents CommsButton As System.Windows.Forms.Button
    Public WithEvents ColorsButton As System.Windows.Forms.Button
    Public WithEvents CharactersButton As System.Windows.Forms.Button
    Public WithEvents PrefsButton As System.Windows.Forms.Button
    Public WithEvents KeyboardButton As System.Windows.Forms.Button
    Public WithEvents CommandInput As System.Windows.Forms.TextBox
    Public WithEvents RunCommandButton As System.Windows.Forms.Button
    Public WithEvents FileInput As System.Windows.Forms.TextBox
    Public WithEvents RunFileButton As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShowTopLine As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WatchText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WatchCount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
#End Region
End Class
