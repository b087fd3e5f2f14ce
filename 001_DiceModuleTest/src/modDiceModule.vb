' Rolls six-sided dice from one shared generator, sums several rolls, and loads a face picture
' from the working directory's Images folder.
Imports System.IO

Module modDiceModule

    Dim randomObject As New Random

    Public Function RollDie() As Integer

        ' The upper bound is exclusive, giving 1 to 6.
        Return randomObject.Next(1, 7)

    End Function

    Public Function RollAndSum(ByVal diceNumber As Integer) As Integer
        Dim rollCounter As Integer
        Dim sum As Integer

        sum = 0
        ' A zero or negative diceNumber skips the loop and returns 0.
        For rollCounter = 1 To diceNumber
            sum = sum + RollDie()

        Next

        Return sum
    End Function

    Public Function GetDieImage(ByVal dieValue As Integer, _
        Optional ByVal baseImageName As String = "die") As Image

        ' With the default base name, a value of 3 loads die3.png.
        Return Image.FromFile(Path.Combine(Directory.GetCurrentDirectory(), "Images", baseImageName & dieValue & ".png"))

    End Function


End Module
