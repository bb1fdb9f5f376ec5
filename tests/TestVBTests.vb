' Drives the program's own form, shown as the program shows it; its Load creates the marking
' server with CreateObject, which finds the stand-in from stubs/. All in one class: Mono's
' Windows Forms is not thread-safe, and xunit runs one class's tests one after another.
Public Class TestVBTests
	Implements IDisposable

	''' <summary>
	''' Each test gets a new instance of this class, so each gets a fresh form, output capture and
	''' job file.
	''' </summary>
	ReadOnly Form As New TestVB()
	ReadOnly Output As New IO.StringWriter()
	ReadOnly Job As String = IO.Path.Combine(IO.Path.GetTempPath(), "TestVBTests.laz")

	Public Sub New()
		IO.File.WriteAllText(Job, "ABC" & vbTab & "DEF" & vbLf & "Line 1" & vbLf)
		' The stub prints every mark and abort to standard output, so the tests capture it here
		' and assert on it.
		Console.SetOut(Output)
		Form.Show()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		' A test that has already closed the form is skipped here, so the form is not closed
		' twice.
		If Not Form.IsDisposed Then Form.Close()
	End Sub

	Private Sub WaitUntil(ByVal Condition As Func(Of Boolean), ByVal What As String)
		Dim Deadline = Date.Now.AddSeconds(10)
		Do Until Condition()
			' Each call has its own ten-second limit, and the status in the message shows where
			' things stalled.
			If Date.Now > Deadline Then Throw New TimeoutException("waiting for " & What & "; status " & Form.MarkStatus.Text)
			' The stub's status moves on only with the clock, so queued form events must run while
			' waiting.
			Application.DoEvents()
			Threading.Thread.Sleep(1)
		Loop
	End Sub

	Private Sub WaitFor(ByVal Status As String)
		WaitUntil(Function() Form.MarkStatus.Text = Status, Status)
	End Sub

	' Clicks Browse and, while its dialog is modal, types FileName into it and opens it, or
	' cancels it where FileName is Nothing.
	Private Sub Browse(ByVal FileName As String)
		Dim Answer As New Timer With {.Interval = 100}
		AddHandler Answer.Tick, Sub()
			' The dialog is taken to be any open form other than the program's own.
			Dim Dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Open) Open IsNot Form)
			If Dialog Is Nothing Then Exit Sub
			Answer.Stop()
			Dim Controls = AllControls(Dialog).ToList()
			' The file-name box is found by its "*.laz" filter text.
			If FileName IsNot Nothing Then Controls.OfType(Of ComboBox)().First(Function(Box) Box.Text = "*.laz").Text = FileName
			Controls.OfType(Of Button)().First(Function(Pressed) Pressed.Text = If(FileName Is Nothing, "Cancel", "Open")).PerformClick()
		End Sub
		' The click below blocks while the dialog is modal, so the answer has to come from this
		' timer ticking inside that loop.
		Answer.Start()
		Form.LoadLazDoc.PerformClick()
		Answer.Dispose()
	End Sub

	Private Iterator Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
		For Each Child As Control In Parent.Controls
			Yield Child
			For Each Inner In AllControls(Child) : Yield Inner : Next
		Next
	End Function

	Private Sub EnableBatch()
		Form.Enable.PerformClick()
		WaitFor("Waiting for start")
	End Sub

	' Once a batch has ended, Enable and Browse are back on, Mark and Abort off.
	Private Sub AssertBatchOver()
		Assert.True(Form.Enable.Enabled)
		Assert.True(Form.LoadLazDoc.Enabled)
		Assert.False(Form.Abort.Enabled)
		Assert.False(Form.MarkCmd.Enabled)
	End Sub

	<Fact>
	Public Sub StartsWithOnlyBrowseEnabled()
		Assert.Equal("Sample VB Program using ProLase Server", Form.Text)
		Assert.True(Form.LoadLazDoc.Enabled)
		Assert.False(Form.Enable.Enabled)
		Assert.False(Form.ChgText.Enabled)
		Assert.False(Form.MarkCmd.Enabled)
		Assert.False(Form.Abort.Enabled)
	End Sub

	<Fact>
	Public Sub BrowseLoadsTheJobAndShowsItsText()
		Browse(Job)
		Assert.Equal(Job, Form.JobFile.Text)
		Assert.Equal("ABC", Form.CurText.Text)
		Assert.True(Form.Enable.Enabled)
		Assert.True(Form.ChgText.Enabled)
		Assert.Equal("Ready To Enable", Form.MarkStatus.Text)
	End Sub

	<Fact>
	Public Sub BrowseCancelledLoadsNothing()
		Browse(Nothing)
		Assert.Equal("Status:", Form.MarkStatus.Text)
		Assert.False(Form.Enable.Enabled)
		Assert.Equal("Nothing Loaded...", Form.JobFile.Text)
	End Sub

	<Fact>
	Public Sub ChangeWritesTheTextIntoTheJob()
		Browse(Job)
		Form.Text2.Text = "XYZ 42"
		Form.ChgText.PerformClick()
		Assert.Equal("XYZ 42", Form.CurText.Text)
		EnableBatch()
		Form.MarkCmd.PerformClick()
		Assert.Contains("marked 'XYZ 42' (part 1 of 100)", Output.ToString())
	End Sub

	<Fact>
	Public Sub EnableAndMarkRunTheWholeBatch()
		Browse(Job)
		Form.Enable.PerformClick()
		WaitFor("Initializing")
		WaitFor("Waiting for start")
		Assert.True(Form.MarkCmd.Enabled)
		Assert.False(Form.Enable.Enabled)
		Assert.False(Form.LoadLazDoc.Enabled)
		Assert.True(Form.Abort.Enabled)
		' Each part takes 200 ms marking plus 150 ms delay in the stub. After the 100th, Marked
		' reaches Parts and the delay ends in 10, Finished Mark, instead of 2.
		For Part = 1 To 100
			Form.MarkCmd.PerformClick()
			' Only the first part checks the short-lived middle states.
			If Part = 1 Then WaitFor("Marking") : WaitFor("Post Mark Delay")
			WaitUntil(Function() Not Form.MarkCmd.Enabled, "part " & Part)
			If Part < 100 Then WaitFor("Waiting for start")
		Next
		WaitFor("Finished Mark")
		AssertBatchOver()
		Assert.Contains("marked 'ABC' (part 100 of 100)", Output.ToString())
	End Sub

	<Fact>
	Public Sub AbortEndsARunningBatch()
		Browse(Job)
		EnableBatch()
		Form.Abort.PerformClick()
		WaitFor("Abort")
		AssertBatchOver()
	End Sub

	<Fact>
	Public Sub ClosingDuringABatchAbortsIt()
		Browse(Job)
		EnableBatch()
		Form.MarkCmd.PerformClick()
		Form.Close()
		' The stub prints this only when the status is 1 to 4. One mark leaves it at 3, Marking,
		' with Marked at 1.
		Assert.Contains("batch aborted after 1 of 100 parts", Output.ToString())
	End Sub

End Class
