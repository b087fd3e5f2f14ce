''' <summary>
''' Rolls one die and prints its value with its image's size, then prints the sum of rolling the
''' number of dice given by the first argument.
''' </summary>
Module modDiceModuleTest

    Sub Main(ByVal args() As String)
        Dim dieValue As Integer = RollDie()
        Dim dieImage As Image = GetDieImage(dieValue)

        Console.WriteLine("Rolled {0}: image {1} x {2}", dieValue, dieImage.Width, dieImage.Height)
        Console.WriteLine("Sum of {0} dice: {1}", args(0), RollAndSum(args(0)))
    End Sub

End Module
