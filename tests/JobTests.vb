Public Class JobTests
    <Fact>
    Sub SubnetCountOnClassC()
        Ui.Run(Sub()
                   Dim result = Ui.Calculate("192.168.1.0", "子网个数", "4")
                   Assert.Contains("255.255.255.192", result)
                   Assert.Contains("1）192.168.1.1 To 192.168.1.62", result)
                   Assert.Contains("2）192.168.1.65 To 192.168.1.126", result)
                   Assert.Contains("3）192.168.1.129 To 192.168.1.190", result)
                   Assert.Contains("4）192.168.1.193 To 192.168.1.254", result)
               End Sub)
    End Sub
End Class
