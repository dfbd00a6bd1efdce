''' <summary>
''' Checks the subnet table that the results window prints for given inputs. The first class covers
''' the edge of class A, host counts rounded up to whole blocks, and a class B division that borrows
''' past one octet. The second class covers how the first octet picks the class, each counting mode
''' on each class, and a supernet class chosen by hand. Every expected line follows from the mask
''' and block size shown in the comments below.
''' </summary>
Public Class PrecalcTests
    <Fact>
    Sub ClassAEndsAt126()
        ' 126 is still class A. Four subnets borrow 2 bits, giving /10 and blocks of 64 in the
        ' second octet: 0–63 through 192–255.
        Ui.Run(Sub() Ui.AssertDivision(Ui.Calculate("126.0.0.0", "子网个数", "4"), "255.192.0.0", "1）126.0.0.1 To 126.63.255.254", "4）126.192.0.1 To 126.255.255.254"))
    End Sub

    <Fact>
    Sub HostCountTakesTheSmallestBlockThatFits()
        Ui.Run(Sub()
                   ' Thirty hosts plus the network and broadcast addresses fit exactly in 32,
                   ' giving /27 and 8 subnets. 254 hosts need the whole /24, so the only range is
                   ' both first and last.
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "主机个数", "30"), "255.255.255.224", "1）192.168.1.1 To 192.168.1.30", "8）192.168.1.225 To 192.168.1.254")
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "主机个数", "254"), "255.255.255.0", "1）192.168.1.1 To 192.168.1.254", "1）192.168.1.1 To 192.168.1.254")
               End Sub)
    End Sub

    <Fact>
    Sub ClassBBorrowingMoreThan8BitsPrintsPlainAddresses()
        ' CIDR 26 on class B borrows 10 bits, giving 1024 subnets of 64. Here each range runs from
        ' the network address to the broadcast address inclusive, 0 to 63.
        Ui.Run(Sub() Ui.AssertDivision(Ui.Calculate("172.16.0.0", "CIDR", "26"), "255.255.255.192", "1）172.16.0.0 To 172.16.0.63", "1024）172.16.255.192 To 172.16.255.255"))
    End Sub
End Class

Public Class ClassAndModeTests
    <Fact>
    Sub ClassComesFromTheFirstOctetAtItsEdges()
        Ui.Run(Sub()
                   ' Pairs of first octet and expected mask for two subnets (1 borrowed bit): 1
                   ' and 126 give class A /9, 128 and 190 give class B /17, and 127, 191 and 192
                   ' all give the class C /25.
                   Dim edges = {"1", "255.128.0.0", "126", "255.128.0.0", "127", "255.255.255.128", "128", "255.255.128.0", "190", "255.255.128.0", "191", "255.255.255.128", "192", "255.255.255.128"}
                   For i = 0 To edges.Length - 1 Step 2
                       Assert.Equal("您需要划分的IP子网的子网掩码为：" & edges(i + 1), Ui.Calculate(edges(i) & ".0.0.0", "子网个数", "2")(1))
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub EachModeOnEachClass()
        Ui.Run(Sub()
                   ' 32766 = 2^15 − 2 hosts keep 15 host bits, giving /17 and 2^9 = 512 subnets.
                   ' 1000 hosts need a 1024 block, giving /22 and 64 subnets. CIDR 32 gives 256
                   ' single addresses, each range from an address to itself.
                   Ui.AssertDivision(Ui.Calculate("10.0.0.0", "主机个数", "32766"), "255.255.128.0", "1）10.0.0.1 To 10.0.127.254", "512）10.255.128.1 To 10.255.255.254")
                   Ui.AssertDivision(Ui.Calculate("10.0.0.0", "CIDR", "10"), "255.192.0.0", "1）10.0.0.1 To 10.63.255.254", "4）10.192.0.1 To 10.255.255.254")
                   Ui.AssertDivision(Ui.Calculate("172.16.0.0", "子网个数", "4"), "255.255.192.0", "1）172.16.0.1 To 172.16.63.254", "4）172.16.192.1 To 172.16.255.254")
                   Ui.AssertDivision(Ui.Calculate("172.16.0.0", "主机个数", "1000"), "255.255.252.0", "1）172.16.0.1 To 172.16.3.254", "64）172.16.252.1 To 172.16.255.254")
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "CIDR", "27"), "255.255.255.224", "1）192.168.1.1 To 192.168.1.30", "8）192.168.1.225 To 192.168.1.254")
                   Ui.AssertDivision(Ui.Calculate("192.168.1.0", "CIDR", "32"), "255.255.255.255", "1）192.168.1.0 To 192.168.1.0", "256）192.168.1.255 To 192.168.1.255")
               End Sub)
    End Sub

    <Fact>
    Sub SupernetUsesTheChosenClass()
        Ui.Run(Sub()
                   Ui.AssertDivision(Ui.Calculate("200.0.0.0", "子网个数", "4", "A类网络"), "255.192.0.0", "1）200.0.0.1 To 200.63.255.254", "4）200.192.0.1 To 200.255.255.254")
                   Ui.AssertDivision(Ui.Calculate("200.1.0.0", "子网个数", "4", "B类网络"), "255.255.192.0", "1）200.1.0.1 To 200.1.63.254", "4）200.1.192.1 To 200.1.255.254")
                   Ui.AssertDivision(Ui.Calculate("10.1.2.0", "子网个数", "4", "C类网络"), "255.255.255.192", "1）10.1.2.1 To 10.1.2.62", "4）10.1.2.193 To 10.1.2.254")
                   Assert.Null(Ui.Calculate("192.168.1.0", "子网个数", "4", ""))
                   Assert.Equal({"请您选择需要将您的子网视为哪一类的网络，谢谢"}, Ui.Shown)
               End Sub)
    End Sub
End Class
