Option Strict Off
Option Explicit On

Partial Friend Class MainForm
	Private WithEvents Watcher As WSESSIONLib.DataWatch

	Private Sub OpenButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenButton.Click

		'Instruct WSESSION control to display open dialog box
		wSession.SetupOpen()
		
	End Sub
	
	Private Sub SaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveButton.Click
		
        'Instruct WSESSION control to display save session dialog box
		wSession.SetupSave()
		
	End Sub
	
	Private Sub TerminalButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TerminalButton.Click
		
		'Instruct WSESSION control to display terminal dialog box
		wSession.ShowDialog("SetupTerminal")
		
	End Sub
	
	Private Sub CommsButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommsButton.Click
		
		'Instruct wsession control to display communications parameters
		wSession.ShowDialog("SetupCommunications")
		
	End Sub
	
	Private Sub ColorsButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ColorsButton.Click
		
		'Instruct WSESSION control to display colors dialog box
		wSession.ShowDialog("SetupColors")
		
	End Sub
	
	Private Sub CharactersButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CharactersButton.Click
		
        'Instruct WSESSION control to display characters options dialog box
		wSession.ShowDialog("SetupCharacter")
		
	End Sub
	
	Private Sub PrefsButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrefsButton.Click
		
        'Instruct WSESSION control to display the preferences dialog box
		wSession.ShowDialog("SetupPreferences")
		
	End Sub
	
	Private Sub KeyboardButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KeyboardButton.Click
		
		'Instruct WSESSION control to display keyboard options dialog box
		wSession.ShowDialog("SetupKeyboard")
		
	End Sub
	
	''' <summary>
	''' The extra parentheses pass a copy of the text, so a ByRef parameter cannot write back into
	''' the text box.
	''' </summary>
	Private Sub RunCommandButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RunCommandButton.Click
		
        'Instruct WSESSION control to run the command entered in the CommandInput box
		wSession.RunScriptCommand((CommandInput.Text))
		
	End Sub
	
	''' <summary>
	''' Missing.Value leaves the optional second argument of RunScriptFile unset.
	''' </summary>
	Private Sub RunFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RunFileButton.Click
		
		'Instruct WSESSION control to run the script file entered in the FileInput box
        wSession.RunScriptFile((FileInput.Text), System.Reflection.Missing.Value)
		
	End Sub
	
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		
		'Exit the form
		
		Me.Close()
		
	End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ShowTopLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowTopLine.Click
        'dsp the top line of the screen

        Dim Window As WSESSIONLib.AutoWindow = wSession.Window
        MessageBox.Show(Window.Text(0, 0, 79, 0, WSESSIONLib.wTextLayoutEnum.wTextLayoutLines, WSESSIONLib.wTextFormatEnum.wTextFormatNone, 0, 0), "Top line of screen", MessageBoxButtons.OK)

    End Sub

    Private Sub WatchText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WatchText.TextChanged
        'end previous watch if exists
        If WatchText.Text.Length = 0 Then
            ' An empty box clears the watch instead of watching for an empty string.
            Watcher = Nothing
        Else
            ' Each keystroke replaces the watch. Because Watcher is WithEvents, reassigning it
            ' moves the Found handler to the new watch, so the old text is no longer counted.
            Watcher = wSession.DataWatch(WatchText.Text, 0)
        End If

        ' The count restarts on every change, including clearing the box, so it always belongs to
        ' the current text.
        WatchCount.Text = "0"
    End Sub

    ''' <summary>
    ''' The label text is parsed back each time. This works only while the label holds nothing but
    ''' the number this form writes.
    ''' </summary>
    Private Sub Watcher_Found() Handles Watcher.Found
        'increment Watchcount
        WatchCount.Text = CStr(Int32.Parse(WatchCount.Text) + 1)
    End Sub
End Class
