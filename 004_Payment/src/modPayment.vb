''' <summary>
''' Main prints the payment, hours times wage, for four sample pairs.
''' </summary>
Module modPayment
    Sub Main()
        PrintPay(40.0, 10.5)
        PrintPay(38.0, 21.75)
        PrintPay(20.0, 13)
        PrintPay(50.0, 14)
    End Sub
    Sub PrintPay(ByVal hours As Double, ByVal wage As Decimal)
        ' The {0:C} format follows the current culture's currency symbol and rounding.
        Console.WriteLine("The payment is {0:C}", hours * wage)
    End Sub
End Module
