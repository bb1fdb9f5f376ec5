' Stand-in for the laser-marking server behind the COM object ProLase.Document and the laser it
' drives, which are not on these machines. It keeps a .laz job in memory and runs a marking batch
' on a clock, writing each mark to standard output instead of firing a laser.
' A .laz job here is a plain text file: line N is text line N of the job, its items separated by
' tabs, all in layer 0.
Public Class Document

	Const InitMs As Integer = 300, MarkMs As Integer = 200, DelayMs As Integer = 150

	Dim Job As New List(Of List(Of String))
	Dim Status As Integer
	Dim NextStep As Date
	Dim Parts, Marked As Integer

	Public Function dLoadLazDocument(ByVal FileName As String) As Boolean
		Try
			Job = IO.File.ReadAllLines(FileName).Select(Function(L) L.Split(vbTab).ToList()).ToList()
			Return True
		Catch
			Return False
		End Try
	End Function

	Public Property iFixedText(ByVal Line As Integer, ByVal Item As Integer, ByVal Layer As Integer) As String
		Get
			If Layer <> 0 OrElse Line >= Job.Count OrElse Item >= Job(Line).Count Then Return ""
			Return Job(Line)(Item)
		End Get
		Set(ByVal Value As String)
			If Layer <> 0 Then Exit Property
			Do While Job.Count <= Line : Job.Add(New List(Of String)) : Loop
			Do While Job(Line).Count <= Item : Job(Line).Add("") : Loop
			Job(Line)(Item) = Value
		End Set
	End Property

	Public Sub mSpawnBatch(ByVal Count As Integer)
		Parts = Count : Marked = 0
		MoveTo(1, InitMs)
	End Sub

	Public Sub mForceStart()
		If mMarkStatus <> 2 Then Exit Sub
		Marked += 1
		Console.WriteLine("marked '{0}' (part {1} of {2})", iFixedText(0, 0, 0), Marked, Parts)
		MoveTo(3, MarkMs)
	End Sub

	Public Sub mAbortBatch()
		Dim Current = mMarkStatus
		If Current < 1 OrElse Current > 4 Then Exit Sub
		Status = 99
		Console.WriteLine("batch aborted after {0} of {1} parts", Marked, Parts)
	End Sub

	' The status as time has moved it on: 0 Standby, 1 Initializing, 2 Waiting for start,
	' 3 Marking, 4 Post Mark Delay, 10 Finished Mark, above 50 Abort.
	Public ReadOnly Property mMarkStatus() As Integer
		Get
			Do While (Status = 1 OrElse Status = 3 OrElse Status = 4) AndAlso Date.Now >= NextStep
				If Status = 3 Then
					Status = 4 : NextStep = NextStep.AddMilliseconds(DelayMs)
				Else
					Status = If(Status = 4 AndAlso Marked >= Parts, 10, 2)
				End If
			Loop
			Return Status
		End Get
	End Property

	Private Sub MoveTo(ByVal NewStatus As Integer, ByVal Ms As Integer)
		Status = NewStatus
		NextStep = Date.Now.AddMilliseconds(Ms)
	End Sub

End Class
