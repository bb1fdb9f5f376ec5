Friend Class TestVB

	Dim ProLaseObject As Object
	Dim Status As Short

	Private Sub TestVB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'Initialize buttons
		Abort.Enabled = False
		MarkCmd.Enabled = False
		Enable.Enabled = False
		' The designer starts this timer at a 10 ms interval; it stays off until Enable spawns a
		' batch, so status is not polled before then.
		Timer1.Enabled = False
		ChgText.Enabled = False

		'Root the programs Container And Server
		ProLaseObject = CreateObject("ProLase.Document")

	End Sub

	Private Sub TestVB_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'cancel any jobs (don't wait to long it doesn't wait for the jobs to be aborted! )
        ProLaseObject.mAbortBatch()

		'remove referance to ProLaze server
		ProLaseObject = Nothing

	End Sub

	Private Sub LoadLazDoc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadLazDoc.Click

		' Polling stops here; only Enable restarts it.
		Timer1.Enabled = False
        CommonDialog1Open.FileName = "*.laz"
		If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

		If ProLaseObject.dLoadLazDocument(CommonDialog1Open.FileName) = False Then
			MarkStatus.Text = "Load Error"
		Else
            CurText.Text = ProLaseObject.iFixedText(0, 0, 0)
            Enable.Enabled = True
			ChgText.Enabled = True
			MarkStatus.Text = "Ready To Enable"

			JobFile.Text = CommonDialog1Open.FileName
		End If

	End Sub

	Private Sub ChgText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChgText.Click

        'change the text in the current document to the text in the text2 window
        ProLaseObject.iFixedText(0, 0, 0) = Text2.Text

        'get the current text from the first linr for display
        CurText.Text = ProLaseObject.iFixedText(0, 0, 0)

	End Sub

	Private Sub Enable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Enable.Click
        ProLaseObject.mSpawnBatch(100)
        Timer1.Enabled = True
		' Browse stays off until polling sees a status outside 1 to 4.
		LoadLazDoc.Enabled = False
	End Sub

	Private Sub MarkCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MarkCmd.Click
        ProLaseObject.mForceStart()
	End Sub

	Private Sub Abort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abort.Click
        ProLaseObject.mAbortBatch()
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        Status = ProLaseObject.mMarkStatus

		If Status = 0 Then  ' See if status is 0
			MarkStatus.Text = "Standby"
		End If
		If Status = 1 Then  ' See if status is 1
			MarkStatus.Text = "Initializing"
		End If
		If Status = 2 Then  ' See if status is 2
			MarkStatus.Text = "Waiting for start"
		End If
		If Status = 3 Then  ' See if status is 3
			MarkStatus.Text = "Marking"
		End If
		If Status = 4 Then  ' See if status is 4
			MarkStatus.Text = "Post Mark Delay"
		End If
		If Status = 10 Then  ' See if status is 10
			MarkStatus.Text = "Finished Mark"
		End If
		' Unlisted values, such as 5 to 9 or 11 to 50, leave the previous status text showing.
		If Status > 50 Then  ' See if status is above 50
			MarkStatus.Text = "Abort"
		End If
		If Status = 2 Then
			MarkCmd.Enabled = True
		Else
			MarkCmd.Enabled = False
		End If
		' Status 1 to 4 counts as a running batch; any other value re-enables Enable and Browse.
		If Status > 0 And Status < 5 Then
			Enable.Enabled = False
			Abort.Enabled = True
		Else
			Enable.Enabled = True
			Abort.Enabled = False
			LoadLazDoc.Enabled = True
		End If

	End Sub
End Class
