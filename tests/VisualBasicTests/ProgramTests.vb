Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

Public Class ProgramTests

    ''' <summary>
    ''' Runs a console Main with its output captured in a string writer and a single line feed as
    ''' input, so a ReadLine gets an empty line instead of waiting. Console.Out is restored in
    ''' Finally even if main throws.
    ''' </summary>
    Private Shared Function RunConsole(ByVal main As Action) As String
        Dim output As New StringWriter()
        Dim standardOutput As TextWriter = Console.Out
        Console.SetOut(output)
        Console.SetIn(New StringReader(vbLf))
        Try
            main()
        Finally
            Console.SetOut(standardOutput)
        End Try
        Return output.ToString()
    End Function

    <Fact>
    Public Sub DiceModuleTestPrintsARollItsImageAndTheSumOfTheDiceAsked()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Splitting on the platform newline and dropping empty entries leaves the roll line first
        ' and the sum line second.
        Dim lines() As String = RunConsole(Sub() DiceModuleTest.modDiceModuleTest.Main({"3"})).Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

        Assert.Matches("^Rolled [1-6]: image 64 x 64$", lines(0))
        ' Three dice sum to 3 through 18; the prefix is stripped and the rest is read as an
        ' integer.
        Assert.InRange(CInt(lines(1).Replace("Sum of 3 dice: ", "")), 3, 18)
    End Sub

    <Fact>
    Public Sub SquareIntegerPrintsOneToTenWithTheirSquares()
        ' vbNewLine followed by Environment.NewLine means the header must be followed by a blank
        ' line.
        Dim expected As String = "Number" & vbTab & "Square" & vbNewLine & Environment.NewLine
        For number As Integer = 1 To 10
            ' Each row is n, a tab and n squared; for example, 7 is followed by a tab and 49.
            expected &= number & vbTab & number * number & Environment.NewLine
        Next

        Assert.Equal(expected, RunConsole(AddressOf SquareInteger.modSquareInteger.Main))
    End Sub

    <Fact>
    Public Sub PaymentPrintsTheFourPayments()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' Currency formatting follows the thread culture, so en-US is set to get the dollar sign
        ' and two decimals, and the caller's culture is restored in Finally.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            ' Joining with a trailing empty string expects a newline after the last payment too.
            Assert.Equal(String.Join(Environment.NewLine, {"The payment is $420.00", "The payment is $826.50", "The payment is $260.00", "The payment is $700.00", ""}),
                         RunConsole(AddressOf Payment.modPayment.Main))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
