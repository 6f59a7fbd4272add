''' <summary>
''' Builds a Form1 only to show "Hi" in a message box; the form never appears.
''' </summary>
Module Module1
	<STAThread()> Sub Main()
		Dim f As New Form1
		f.Hello("Hi")
	End Sub
End Module
