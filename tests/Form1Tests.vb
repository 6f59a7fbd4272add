''' <summary>
''' Checks that Form1.Hello does not return until its OK button is pressed, by having a timer on an
''' STA thread find and click that button.
''' </summary>
Public Class Form1Tests
	<Fact> Public Sub HelloReturnsOnlyAfterOk()
		Dim clicked = False, returned = False
		Dim t As New Thread(Sub()
			Dim timer As New Windows.Forms.Timer With {.Interval = 500}
			AddHandler timer.Tick, Sub()
				Dim ok = Application.OpenForms.OfType(Of Form).SelectMany(Function(f) f.Controls.OfType(Of Button)).FirstOrDefault(Function(b) b.Text = "OK")
				If ok Is Nothing Then Return
				' The flag is set before the click, so returned is true only if Hello came back
				' after it.
				timer.Stop() : clicked = True : ok.PerformClick()
			End Sub
			timer.Start()
			Call New WindowsApplication1.Form1().Hello("Hi")
			returned = clicked
		End Sub)
		t.SetApartmentState(ApartmentState.STA)
		t.Start()
		Assert.True(t.Join(60000) AndAlso returned)
	End Sub
End Class
