Imports System.IO
Imports Xunit
Imports DiceModuleTest.modDiceModule

Public Class ModuleTests

    <Fact>
    Public Sub RollDieGivesEachValueFromOneToSixAndNoOther()
        ' A set keeps only distinct values, so after 1000 rolls it holds each face that appeared
        ' once, however often it repeated.
        Dim seen As New HashSet(Of Integer)
        For roll As Integer = 1 To 1000
            seen.Add(RollDie())
        Next

        ' The set is sorted before comparing, so the test fails if any face from 1 to 6 is missing
        ' or if any other value appears.
        Assert.Equal({1, 2, 3, 4, 5, 6}, seen.OrderBy(Function(value) value))
    End Sub

    <Fact>
    Public Sub RollAndSumLiesBetweenOneAndSixPerDie()
        ' Zero dice must sum to 0, and ten dice must land between 10 (all ones) and 60 (all
        ' sixes).
        Assert.Equal(0, RollAndSum(0))
        Assert.InRange(RollAndSum(10), 10, 60)
    End Sub

    <Fact>
    Public Sub GetDieImageLoadsThatFacesImage()
        ' Sets the working directory to the test output folder, so files looked up relative to it
        ' are found there.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        For face As Integer = 1 To 6
            Assert.Equal(64, GetDieImage(face).Width)
        Next
        ' There is no face 7, so loading its image must throw FileNotFoundException.
        Assert.Throws(Of FileNotFoundException)(Function() GetDieImage(7))
    End Sub

    <Fact>
    Public Sub FibonacciWindowShowsTheValueOfTheNumberTyped()
        Using form As New Fibonacci.FrmFibonacci()
            ' The form is shown first because PerformClick only raises Click when the button can
            ' be selected.
            form.Show()
            form.txtInputBox.Text = "20"
            form.cmdCalculate.PerformClick()

            ' F(0) = 0 and F(1) = 1, so typing 20 must give 6765.
            Assert.Equal("Fibonacci Value is 6765", form.lblResult.Text)
            Assert.Equal(0, form.Fibonacci(0))
            Assert.Equal(1, form.Fibonacci(1))

            ' An empty box and a negative number must both produce the same prompt.
            For Each badInput As String In {"", "-5"}
                form.txtInputBox.Text = badInput
                form.cmdCalculate.PerformClick()
                Assert.Equal("Enter an integer of 0 or more", form.lblResult.Text)
            Next
        End Using
    End Sub

End Class
