Public Class JobTests
    <Fact>
    Sub SubnetCountOnClassC()
        Ui.Run(Sub()
                   Dim result = Ui.Calculate("192.168.1.0", "子网个数", "4")
                   Ui.AssertDivision(result, "255.255.255.192", "1）192.168.1.1 To 192.168.1.62", "4）192.168.1.193 To 192.168.1.254")
                   Assert.Equal("2）192.168.1.65 To 192.168.1.126", result(6))
                   Assert.Equal("3）192.168.1.129 To 192.168.1.190", result(7))
               End Sub)
    End Sub
End Class
