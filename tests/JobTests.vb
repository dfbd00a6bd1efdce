''' <summary>One test for each of the program's jobs (shared/JOBS.md), through its own forms.</summary>
Public Class JobTests
    <Fact>
    Sub StartOpensMainEvenOffline()
        ' The program is started as a separate mono process while the hosts are unmapped.
        ' WaitForExit(5000) returning False means it was still running after five seconds, so
        ' startup did not end on the failed network check. It is then killed.
        Ui.Offline(Sub()
                       Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DrabeNix.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                       Using program = Process.Start(start)
                           Assert.False(program.WaitForExit(5000))
                           program.Kill()
                       End Using
                   End Sub)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   Assert.Equal({"文件", "网络", "帮助"}, main.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                   Assert.Same(main.TabPage1, main.TabControl1.SelectedTab)
                   Assert.True(main.StatusStrip1.Visible)
                   ' Raising Timer1's tick directly fills the clock label without waiting for the
                   ' timer. Only the year and month, with no zero padding, are asserted, so the
                   ' check holds whatever the day and time.
                   Ui.Raise(main.Timer1, "OnTick")
                   Assert.StartsWith(Year(Now) & "/" & Month(Now) & "/", main.ToolStripStatusLabel3.Text)
                   Assert.StartsWith("Stub site status text", main.ToolStripStatusLabel2.Text)
                   ' Only the advertising tick runs offline. Its failure hides WebBrowser1 and
                   ' shows doyoukn in its place.
                   Ui.Offline(Sub() Ui.Raise(main.adtimer, "OnTick"))
                   Assert.True(main.doyoukn.Visible)
                   Assert.False(main.WebBrowser1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SubnetCountOnClassC()
        Ui.Run(Sub()
                   Dim result = Ui.Calculate("192.168.1.0", "子网个数", "4")
                   Assert.False(Ui.Forms.Main.Visible)
                   Assert.True(Ui.Forms.Precalc.Visible)
                   Ui.AssertDivision(result, "255.255.255.192", "1）192.168.1.1 To 192.168.1.62", "4）192.168.1.193 To 192.168.1.254")
                   ' Index 5 is the first range, so indexes 6 and 7 hold the two middle ranges
                   ' that AssertDivision does not check.
                   Assert.Equal("2）192.168.1.65 To 192.168.1.126", result(6))
                   Assert.Equal("3）192.168.1.129 To 192.168.1.190", result(7))
               End Sub)
    End Sub

    <Fact>
    Sub EmptyOctetStopsTheCalculation()
        Ui.Run(Sub()
                   ' An empty second octet stops the calculation before any results window opens,
                   ' so Calculate returns Nothing and exactly one message box is shown.
                   Assert.Null(Ui.Calculate("192..1.0", "子网个数", "4"))
                   Assert.Equal({"请您输入子网划分的范围。谢谢。"}, Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Sub DotAfterAClassAOctetFixesTheOthers()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   ' With 超网支持 off, the first octet 10 is class A. Pressing "." fills n2 and n3
                   ' with "0", disables them and moves focus straight to netnum.
                   main.superenab.Checked = False
                   main.n1.Text = "10"
                   Ui.Key(main.n1, "."c)
                   Assert.Equal("0", main.n2.Text)
                   Assert.Equal("0", main.n3.Text)
                   Assert.False(main.n2.Enabled Or main.n3.Enabled)
                   Assert.Same(main.netnum, main.ActiveControl)
               End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheInputs()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   main.n1.Text = "192"
                   main.n2.Text = "168"
                   main.n3.Text = "1"
                   main.netnum.Text = "4"
                   main.superenab.Checked = True
                   main.清空ToolStripMenuItem.PerformClick()
                   ' The concatenation is empty only if both n1 and netnum were cleared.
                   Assert.Equal("", main.n1.Text & main.netnum.Text)
                   Assert.False(main.superenab.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub NetworkMenuOpensItsPages()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   ' Each menu item hands its URL to the explorer that Opened puts first on PATH.
                   ' Opened waits until four URLs are recorded. They are sorted before comparing
                   ' because the separate processes can append in any order.
                   Dim urls = Ui.Opened(4, Sub()
                                               main.豆豆软件站ToolStripMenuItem.PerformClick()
                                               main.电脑杂志网ToolStripMenuItem.PerformClick()
                                               main.超值信息AToolStripMenuItem.PerformClick()
                                               main.超值信息BToolStripMenuItem.PerformClick()
                                           End Sub)
                   Assert.Equal({"http://down.ddvip.com/", "http://www.pcmags.com.cn/", "http://www.softsite.example/info/info1.html", "http://www.softsite.example/info/info2.html"}, urls.OrderBy(Function(u) u))
               End Sub)
    End Sub

    <Fact>
    Sub HelpMenuShowsCopyrightAndSupport()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   main.版权声明ToolStripMenuItem.PerformClick()
                   Assert.Equal({"本产品由黄昱系列软件设计、研发，并由黄昱系列软件提供技术支持"}, Ui.Shown)
                   main.技术支持ToolStripMenuItem.PerformClick()
                   Assert.Same(main.TabPage2, main.TabControl1.SelectedTab)
                   ' Main is the same form instance across all Ui.Run calls. Putting TabPage1 back
                   ' keeps StartOpensMainEvenOffline's check on the selected tab true whatever
                   ' order the tests run in.
                   main.TabControl1.SelectedTab = main.TabPage1
               End Sub)
    End Sub

    <Fact>
    Sub UpdateCheckFindsTheLatestVersion()
        Ui.Run(Sub()
                   ' The site's ver.txt holds "2" here, the value
                   ' UpdateCheckOffersANewerVersionAndReportsNoNetwork restores after its own
                   ' change. With that value the check reports the latest version.
                   Ui.Forms.Main.updat.PerformClick()
                   Assert.Equal({"恭喜！您使用的是最新的版本！"}, Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Sub StatusBarShowsHintsAndRotatesTheSiteTexts()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main
                   Ui.Raise(main.updat, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                   Assert.Equal("黄昱系列软件提供软件升级服务。", main.ToolStripStatusLabel1.Text)
                   Ui.Raise(main.adtimer, "OnTick")
                   ' The site status text ends in a digit from 1 to 4. The digit shown after the
                   ' first advertising tick is kept to predict the next one.
                   Dim first = CInt(main.ToolStripStatusLabel2.Text.Last().ToString())
                   Assert.True(main.WebBrowser1.Visible)
                   Assert.False(main.doyoukn.Visible)
                   Ui.Raise(main.adfrequence, "OnTick")
                   Ui.Raise(main.adtimer, "OnTick")
                   ' After an adfrequence tick, the next advertising tick shows the following text
                   ' in a cycle of four. For example, 2 gives 2 Mod 4 + 1 = 3, and 4 wraps to 1.
                   Assert.Equal("Stub site status text " & (first Mod 4 + 1), main.ToolStripStatusLabel2.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ResultsWindowChangesFontSavesAndOffersEditing()
        Ui.Run(Sub()
                   Ui.Calculate("192.168.1.0", "子网个数", "4")
                   Dim results = Ui.Forms.Precalc
                   results.bigToolStripMenuItem.PerformClick()
                   Assert.Equal(14, results.RichTextBox1.Font.Size)
                   results.smallToolStripMenuItem.PerformClick()
                   Assert.Equal(10, results.RichTextBox1.Font.Size)
                   ' A fresh temporary .rtf name is placed in SaveAs so that Ui's watcher types it
                   ' into the save dialog and presses Save.
                   Ui.SaveAs = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".rtf")
                   results.保存ToolStripMenuItem.PerformClick()
                   Assert.StartsWith("{\rtf", IO.File.ReadAllText(Ui.SaveAs))
                   Assert.Contains("192.168.1.193 To 192.168.1.254", IO.File.ReadAllText(Ui.SaveAs))
                   ' Yes answers the edit question, which makes RichTextBox1 writable and changes
                   ' Label1.
                   Ui.Answer = DialogResult.Yes
                   Ui.Raise(results.RichTextBox1, "OnClick")
                   Assert.Equal({"是否需要编辑结果？"}, Ui.Shown)
                   Assert.False(results.RichTextBox1.ReadOnly)
                   Assert.Equal("计算结果被您编辑。", results.Label1.Text)
               End Sub)
    End Sub
End Class
