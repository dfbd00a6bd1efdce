Public Class PrecalcTests
    <Fact>
    Sub ClassAEndsAt126()
        Ui.Run(Sub() Ui.AssertDivision(Ui.Calculate("126.0.0.0", "子网个数", "4"), "255.192.0.0", "1）126.0.0.1 To 126.63.255.254", "4）126.192.0.1 To 126.255.255.254"))
    End Sub

    <Fact>
    Sub HostCountTakesTheSmallestBlockThatFits()
        Ui.Run(Sub()
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "主机个数", "30"), "255.255.255.224", "1）192.168.1.1 To 192.168.1.30", "8）192.168.1.225 To 192.168.1.254")
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "主机个数", "254"), "255.255.255.0", "1）192.168.1.1 To 192.168.1.254", "1）192.168.1.1 To 192.168.1.254")
               End Sub)
    End Sub

    <Fact>
    Sub ClassBBorrowingMoreThan8BitsPrintsPlainAddresses()
        Ui.Run(Sub() Ui.AssertDivision(Ui.Calculate("172.16.0.0", "CIDR", "26"), "255.255.255.192", "1）172.16.0.0 To 172.16.0.63", "1024）172.16.255.192 To 172.16.255.255"))
    End Sub
End Class
