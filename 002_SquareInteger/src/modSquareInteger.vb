' Prints a tab-separated table of the numbers 1 to 10 beside their squares, then waits for Enter.
Namespace SquareInteger
Module modSquareInteger

	Sub Main()
		Console.WriteLine("Number" & vbTab & "Square" & vbNewLine)
		Dim intCount As Integer
		For intCount = 1 To 10
			Console.WriteLine(intCount & vbTab & Square(intCount))
		Next
		Console.ReadLine()
	End Sub

	Public Function Square(ByVal y As Integer) As Integer
		' The ^ operator yields a Double that is narrowed back to Integer on return, so 3 ^ 2 =
		' 9.0 becomes 9.
		Return y ^ 2
	End Function
End Module
End Namespace
