''' <summary>
''' Values that Main.Button1_Click hands to Precalc.calcu_Click: the four octets and the count.
''' </summary>
Module Module1
    Public number1, number2, number3, number4 As Double
    Public networkn As Double
End Module
