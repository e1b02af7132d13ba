<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job of vSession as a user runs it: through MainForm as the program joins it, with the real
''' AxSession and, under it, the stand-in session control. A modal dialog or message box is read
''' and closed by a timer started before the click, which runs inside the dialog's own loop.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly Main As New MainForm()

    Public Sub New()
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowWithTheSessionAttached()
        ' The program as the README starts it (from the build folder: xunit's shadow copy lacks its
        ' dependencies), collecting every thousand allocations: a finalizer that throws ends it. This
        ' test host's legacy exception policy would swallow that throw in here.
        Dim start As New ProcessStartInfo("mono", """" & New Uri(GetType(MainForm).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("MONO_GC_DEBUG") = "collect-before-allocs=1000"
        Using program As Process = Process.Start(start)
            Dim ended As Boolean = program.WaitForExit(3000)
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using

        Assert.True(Main.Visible)
        Assert.Equal("vSession", Main.Text)
        Assert.IsAssignableFrom(Of WSESSIONLib.AutoWindow)(Main.wSession.Window)
    End Sub

    <Fact>
    Public Sub RunCommandPutsItsTextOnTheTopLineThatShowTopLineShows()
        Dim title As String = Nothing
        Dim message As String = Nothing

        Main.RunCommandButton.PerformClick()
        ClickModal(Main.ShowTopLine, Sub(box)
                                         title = box.Text
                                         ' Mono's message box draws its text itself and keeps it in this field.
                                         message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                         box.Close()
                                     End Sub)

        Assert.Equal("Top line of screen", title)
        Assert.Equal("Arbitrary Text".PadRight(80), message)
    End Sub

    <Fact>
    Public Sub WatchCountsTheCurrentTextOnlyAndAnEmptyBoxWatchesNothing()
        Main.WatchText.Text = "Arbitrary"
        Main.RunCommandButton.PerformClick()
        Main.RunCommandButton.PerformClick()
        Assert.Equal("2", Main.WatchCount.Text)

        Main.WatchText.Text = "Arbitrar"
        Assert.Equal("0", Main.WatchCount.Text)
        Main.RunCommandButton.PerformClick()
        Assert.Equal("1", Main.WatchCount.Text)

        Main.WatchText.Text = ""
        Main.RunCommandButton.PerformClick()
        Assert.Equal("0", Main.WatchCount.Text)
    End Sub

    <Fact>
    Public Sub RunFileRunsEachLineAndAMissingFileChangesNothing()
        Dim script As String = Path.GetTempFileName()
        File.WriteAllLines(script, {"Display Text ""one"":cr:lf", "", "Display Text ""two"":cr:lf"})

        Main.FileInput.Text = script & ".missing"
        Main.RunFileButton.PerformClick()
        Assert.Equal("", ScreenText(1).Trim())

        Main.FileInput.Text = script
        Main.RunFileButton.PerformClick()
        Assert.Equal({"one", "two"}, ScreenText(1).Split({vbCrLf}, StringSplitOptions.None).Select(Function(row) row.Trim()))
        File.Delete(script)
    End Sub

    <Fact>
    Public Sub EachSetupButtonOpensTheDialogNamedForIt()
        Dim buttons = {Main.TerminalButton, Main.CommsButton, Main.ColorsButton, Main.CharactersButton, Main.PrefsButton, Main.KeyboardButton}
        Dim titles As New List(Of String)

        For Each button As Button In buttons
            ClickModal(button, Sub(dialog)
                                   titles.Add(dialog.Text)
                                   dialog.CancelButton.PerformClick()
                               End Sub)
        Next

        Assert.Equal({"SetupTerminal", "SetupCommunications", "SetupColors", "SetupCharacter", "SetupPreferences", "SetupKeyboard"}, titles)
    End Sub

    <Fact>
    Public Sub SavedSessionHoldsTheSettingsAndOpeningItRestoresThem()
        Dim session As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ses")
        Dim shown As String = Nothing

        ClickModal(Main.TerminalButton, Sub(dialog) Answer(dialog, "Columns=132"))
        ClickModal(Main.SaveButton, Sub(dialog) Answer(dialog, session))
        ClickModal(Main.TerminalButton, Sub(dialog) Answer(dialog, "Columns=80"))
        ClickModal(Main.OpenButton, Sub(dialog) Answer(dialog, session))
        ClickModal(Main.TerminalButton, Sub(dialog)
                                            shown = dialog.Controls.OfType(Of TextBox)().Single().Text
                                            dialog.CancelButton.PerformClick()
                                        End Sub)

        Assert.Equal({"Columns=132"}, File.ReadAllLines(session))
        Assert.Equal("Columns=132", shown)
        File.Delete(session)
    End Sub

    <Fact>
    Public Sub AKeyThatTheFormHandlesItselfLeavesTheProgramRunning()
        ' Escape as the message loop hands it on: the form asks every control, the session too, for
        ' a mnemonic.
        Dim escape As Message = Message.Create(Main.Handle, &H102, New IntPtr(27), IntPtr.Zero)

        Assert.False(Main.PreProcessMessage(escape))
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        Main.CloseButton.PerformClick()

        Assert.True(Main.IsDisposed)
        Assert.DoesNotContain(Main, Application.OpenForms.Cast(Of Form)())
    End Sub

    ''' <summary>
    ''' The screen's rows from the top, read the way the form's Show top line reads them.
    ''' </summary>
    Private Function ScreenText(lastRow As Integer) As String
        Dim window As Object = Main.wSession.Window
        Return CStr(window.Text(0, 0, 79, lastRow, 0, 0, 0, 0))
    End Function

    ''' <summary>
    ''' Types text into the dialog's one text box, or into a file dialog's file name, and accepts.
    ''' </summary>
    Private Shared Sub Answer(dialog As Form, text As String)
        Dim fileName As ComboBox = Descendants(dialog).OfType(Of ComboBox)().FirstOrDefault(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown)
        If fileName Is Nothing Then
            dialog.Controls.OfType(Of TextBox)().Single().Text = text
        Else
            fileName.Text = text
        End If
        dialog.AcceptButton.PerformClick()
    End Sub

    Private Shared Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(Descendants(child)))
    End Function

    ''' <summary>
    ''' Clicks a button that opens a modal dialog or message box. A timer started before the click
    ''' runs inside the dialog's loop and hands the dialog to answer, which closes it.
    ''' </summary>
    Private Sub ClickModal(button As Button, answer As Action(Of Form))
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form IsNot Main AndAlso form.Visible)
                                       If dialog IsNot Nothing Then
                                           timer.Stop()
                                           answer(dialog)
                                       End If
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
    End Sub
End Class
