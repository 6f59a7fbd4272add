Public Class Form1

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	End Sub

	''' <summary>
	''' Modal: returns only after the user closes the message box.
	''' </summary>
	Public Sub Hello(ByVal s As String)
		MessageBox.Show(s)
	End Sub
End Class
