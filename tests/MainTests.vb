''' <summary>
''' Covers Main's side of the program. It checks that every rule on the count and the CIDR value
''' refuses the input with its own message, and how the octet boxes filter keys and move focus by
''' class and by the supernet choice. It also covers the update check when a newer version exists
''' and when there is no network. Finally it checks that leaving the results window, by its back
''' button or by closing it, shows Main and restarts Timer1 and adtimer that the calculation
''' stopped. Everything runs through Ui on the one UI thread.
''' </summary>
Public Class MainTests
    <Fact>
    Sub EachInputCheckStopsTheCalculation()
        Ui.Run(Sub()
                   Dim checks = {"192.168.1.0", "子网个数", "", "请您输入需要划分的主机/子网或者CIDR个数。谢谢。",
                                 "10.0.0.0", "子网个数", "4194305", "A类网络最多支持2的22次方（4194304）个子网，请您检查您要划分的子网个数。",
                                 "172.16.0.0", "主机个数", "65535", "B类网络每个子网最多支持65534个主机，请您检查您要划分的主机个数。",
                                 "192.168.1.0", "主机个数", "255", "C类网络每个子网最多支持254个主机，请您检查您要划分的主机个数。",
                                 "10.0.0.0", "CIDR", "7", "A类网络的CIDR值为8~32，请您重新指定您需要的CIDR值，谢谢。",
                                 "172.16.0.0", "CIDR", "33", "B类网络的CIDR值为16~32，请您重新指定您需要的CIDR值，谢谢。",
                                 "192.168.1.0", "CIDR", "23", "C类网络的CIDR值为24~32，请您重新指定您需要的CIDR值，谢谢。",
                                 "192.168.1.0", "子网个数", "0", "您要划分的个数不能为0，请您检查，谢谢。"}
                   ' The table is read in rows of four: address, mode, count and the expected
                   ' first message. The limits tested are class A at most 2^22 = 4194304 subnets,
                   ' class B at most 65534 hosts, class C at most 254 hosts, CIDR from 8, 16 or 24
                   ' up to 32, and neither an empty count nor zero.
                   For i = 0 To checks.Length - 1 Step 4
                       Assert.Null(Ui.Calculate(checks(i), checks(i + 1), checks(i + 2)))
                       Assert.Equal(checks(i + 3), Ui.Shown.First())
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub OctetBoxesKeepDigitsAndTheCaret()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   main.n1.Enabled = True
                   main.n2.Enabled = True
                   main.n3.Enabled = True
                   ' Typing "a" at the caret must leave "12" unchanged with the caret still after
                   ' the first digit. So each octet box drops non-digits without moving the caret.
                   For Each box In {main.n1, main.n2, main.n3}
                       box.Text = "12"
                       box.SelectionStart = 1
                       box.SelectedText = "a"
                       Assert.Equal("12", box.Text)
                       Assert.Equal(1, box.SelectionStart)
                   Next
                   ' Key returns Handled. netnum suppresses the letter but lets a digit and
                   ' backspace (Chr(8)) through.
                   Assert.True(Ui.Key(main.netnum, "a"c))
                   Assert.False(Ui.Key(main.netnum, "7"c))
                   Assert.False(Ui.Key(main.netnum, Chr(8)))
               End Sub)
    End Sub

    <Fact>
    Sub DotAndTabFollowTheClassAndTheSupernetChoice()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   main.superenab.Checked = False
                   main.n1.Text = "172"
                   ' With 172 as class B, "." enables only n2 and focuses it. Tab from n2 then
                   ' skips the disabled n3 and goes to netnum.
                   Ui.Key(main.n1, "."c)
                   Assert.True(main.n2.Enabled)
                   Assert.False(main.n3.Enabled)
                   Assert.Same(main.n2, main.ActiveControl)
                   Ui.Key(main.n2, ControlChars.Tab)
                   Assert.Same(main.netnum, main.ActiveControl)
                   main.n1.Text = "192"
                   Ui.Key(main.n1, ControlChars.Tab)
                   Assert.True(main.n3.Enabled)
                   Ui.Key(main.n2, "."c)
                   Assert.Same(main.n3, main.ActiveControl)
                   Ui.Key(main.n3, "."c)
                   Assert.Same(main.netnum, main.ActiveControl)
                   ' Checking 超网支持 enables typesel with nothing chosen. The chosen class then sets
                   ' which octet boxes are enabled, whatever n1 holds. Choosing C re-enables them
                   ' empty.
                   main.superenab.Checked = True
                   Assert.True(main.typesel.Enabled)
                   Assert.Equal("", main.typesel.Text)
                   main.typesel.SelectedItem = "A类网络"
                   Ui.Key(main.n1, "."c)
                   Assert.False(main.n2.Enabled Or main.n3.Enabled)
                   main.typesel.SelectedItem = "C类网络"
                   Assert.True(main.n2.Enabled And main.n3.Enabled)
                   Assert.Equal("", main.n2.Text & main.n3.Text)
                   main.superenab.Checked = False
                   Assert.False(main.typesel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub UpdateCheckOffersANewerVersionAndReportsNoNetwork()
        Ui.Run(Sub()
                   Dim ver = Ui.SiteFile("ver.txt")
                   Dim urls As String()
                   ' A version file holding "3" makes the check offer the upgrade and open one
                   ' URL. The Finally puts "2" back so UpdateCheckFindsTheLatestVersion still sees
                   ' the latest version.
                   IO.File.WriteAllText(ver, "3")
                   Try
                       urls = Ui.Opened(1, Sub() Ui.Forms.Main.updat.PerformClick())
                   Finally
                       IO.File.WriteAllText(ver, "2")
                   End Try
                   Assert.Equal({"http://www.softsite.example/update.html"}, urls)
                   Ui.Offline(Sub() Ui.Forms.Main.updat.PerformClick())
                   ' Shown is not cleared between the two clicks, so it holds the upgrade offer
                   ' followed by the offline message.
                   Assert.Equal({"您好！软件有新的版本可以升级了！单击确定我们将打开一个网页，请您单击下载进行升级！", "程序无法访问网络，请您登陆黄昱系列软件官方网站www.softsite.example查看，谢谢！"}, Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Sub BackAndClosingTheResultsRestartMainsTimers()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   Ui.Calculate("192.168.1.0", "子网个数", "4")
                   ' Calculating stops both of Main's timers while the results window is open.
                   Assert.False(main.Timer1.Enabled Or main.adtimer.Enabled)
                   Ui.Forms.Precalc.backmain.PerformClick()
                   Assert.True(main.Visible And main.Timer1.Enabled And main.adtimer.Enabled)
                   Ui.Calculate("192.168.1.0", "子网个数", "4")
                   Ui.Forms.Precalc.Close()
                   Assert.True(main.Visible And main.Timer1.Enabled And main.adtimer.Enabled)
               End Sub)
    End Sub
End Class
