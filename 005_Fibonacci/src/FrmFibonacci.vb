Public Class FrmFibonacci

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Private Sub cmdCalculate_Click( _
	   ByVal sender As System.Object, _
	   ByVal e As System.EventArgs) Handles cmdCalculate.Click
		Dim number As Integer

		' convert input string to integer; Fibonacci has a value only from zero up
		If Not Integer.TryParse(txtInputBox.Text, number) OrElse number < 0 Then
			lblResult.Text = "Enter an integer of 0 or more"
			Return
		End If

		' call recursive Fibonacci function
		lblResult.Text = "Fibonacci Value is " & Fibonacci(number)
	End Sub

	' recursively calculate Fibonacci number
	Public Function Fibonacci(ByVal number As Integer) As Long

		' Zero and one are the base cases and return themselves.
		If number = 1 OrElse number = 0 Then
			Return number
		Else
			' Example: Fibonacci(5) = Fibonacci(4) + Fibonacci(3) = 3 + 2 = 5.
			Return Fibonacci(number - 1) + Fibonacci(number - 2)
		End If

	End Function

	''' <summary>
	''' Windows Forms needs a single-threaded apartment on the UI thread.
	''' </summary>
	<STAThread()> _
	Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New FrmFibonacci())
	End Sub

End Class
