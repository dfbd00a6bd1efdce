''' <summary>
''' Drives a Windows Forms front end for subnet division: the user enters four address octets and a
''' count whose meaning (subnet count, host count or CIDR) Combo1 selects, and may mark the input as
''' a supernet of a chosen class. Key and text handlers on the octet boxes keep them digit-only,
''' move focus on '.' or Tab and disable octets that the address class fixes at zero. Button1_Click
''' then validates everything, collecting failures in the shared Estop flag, and only when none
''' occurred copies the values to number1–number4 and networkn and passes control to Precalc. Three
''' timers run alongside: Timer1 shows the clock, adfrequence cycles adtimes through 0–3, and
''' adtimer uses adtimes to pick which status-bar message to download while ada and adb track
''' whether the last ping succeeded. Load and the update button both compare a downloaded version
''' number against 2 and offer the update page when it is higher.
''' </summary>
Public Class Main
    Dim vers As Double '用于记录巡更主程序的版本号。
    Dim KeyAscii As Integer '用于记录文本框的按键信息。
    ''' <summary>
    ''' ada is 1 when the latest ping in adtimer_Tick succeeded and 0 otherwise; adb keeps the
    ''' previous tick's value, so ada &lt;&gt; adb marks a switch from offline to online.
    ''' </summary>
    Dim ada, adb As Integer '广告码。
    ''' <summary>
    ''' Set to 1 by any failed check in Button1_Click and reset to 0 at its end, so each click
    ''' starts clean.
    ''' </summary>
    Dim Estop As Integer '用于防止计算操作的进行。
    ''' <summary>
    ''' Index 0–3 of the status-bar message. Load starts it at 1 while fetching the message that
    ''' index 0 maps to, so the first adtimer tick fetches the second message.
    ''' </summary>
    Dim adtimes As Integer '用于记录状态栏的变换
    ''' <summary>
    ''' 1, 2 or 3 as derived from the first octet in Button1_Click; consulted only when supernet
    ''' mode is off.
    ''' </summary>
    Dim NetworkType As Integer '用于记录网络类别。
#Region "加载和关闭"
    ''' <summary>
    ''' Sets initial state, then, if a ping to a public host succeeds, downloads the version number
    ''' and the first status message; a failed download is swallowed and vers keeps its default of
    ''' 0.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        adtimes = 1
        Estop = 0
        ada = 0
        adb = 0
        ' Pressing Enter anywhere on the form clicks Button1.
        Me.AcceptButton = Me.Button1
        n1.Focus()
        Me.Combo1.SelectedIndex = 0
        Me.typesel.SelectedIndex = 0
        ' The ad page is requested unconditionally, before any connectivity check.
        Me.WebBrowser1.Navigate("http://www.softsite.example/ad/web.html")
        Try
            ' Only a PingException is caught below; a ping that returns False simply skips the
            ' update check and message download.
            If My.Computer.Network.Ping("www.baidu.com") Then

                ' Attempt to download string data.
                Try
                    ' Download the string to a variable.
                    Using client As New System.Net.WebClient
                        '检测更新。
                        vers = CDbl(client.DownloadString("http://www.softsite.example/ver.txt"))
                        '检测新消息，并显示最新消息。
                        ToolStripStatusLabel2.Text = client.DownloadString("http://www.softsite.example/ad/bar/1.txt")
                    End Using
                Catch ex As Exception
                    '启动时，不检测错误。
                End Try
                ' vers stays 0 unless the download succeeded, so a failure never shows the prompt,
                ' while a value such as 2.1 does.
                If vers > 2 Then
                    MessageBox.Show("您好！软件有新的版本可以升级了！单击确定我们将打开一个网页，请您单击下载进行升级！")
                    Shell("explorer http://www.softsite.example/update.html", vbMaximizedFocus)
                    '不停止运行，继续使用。
                End If
            End If
        Catch pex As System.Net.NetworkInformation.PingException
        End Try
    End Sub
#End Region
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Validates in order: class-based octet clearing, empty fields, supernet class choice, count
    ''' range for the class and unit, then a positive count. Each failure shows a message and sets
    ''' Estop, but later checks still run, so one click can show several messages.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '对输入的逐一操作，防止产生逻辑错误。
        If superenab.Checked = False And Val((n1.Text)) < 127 Then
            n2.Enabled = False
            n2.Text = "0"
            n3.Enabled = False
            n3.Text = "0"
        ElseIf superenab.Checked = False And Val((n1.Text)) < 191 Then
            n3.Enabled = False
            n3.Text = "0"
        End If
        '检测第一个输入点是否输入有误。
        If (n1.Text) = "" Then
            MessageBox.Show("请您输入子网划分的范围。谢谢。")
            n1.Focus()
            Estop = 1
        ElseIf (n2.Text) = "" Then
            MessageBox.Show("请您输入子网划分的范围。谢谢。")
            n2.Focus()
            Estop = 1
        ElseIf (n3.Text) = "" Then
            MessageBox.Show("请您输入子网划分的范围。谢谢。")
            n3.Focus()
            Estop = 1
        ElseIf (n4.Text) = "" Then
            MessageBox.Show("请您输入子网划分的范围。谢谢。")
            n4.Focus()
            Estop = 1
        ElseIf (netnum.Text) = "" Then
            MessageBox.Show("请您输入需要划分的主机/子网或者CIDR个数。谢谢。")
            netnum.Focus()
            Estop = 1
        End If
        '检查超网是否可行。
        If superenab.Checked = True Then
            If typesel.Text = "" Then
                MessageBox.Show("请您选择需要将您的子网视为哪一类的网络，谢谢")
                Estop = 1
            End If
        End If
        ' Example: n1 = 10 gives 1, 172 gives 2, 200 gives 3; any value outside 1–126 and 128–190,
        ' including 0, 127 and 191 upward, also gives 3.
        If Val(n1.Text) >= 1 And Val(n1.Text) < 127 Then
            NetworkType = 1
        ElseIf Val(n1.Text) > 127 And Val(n1.Text) < 191 Then
            NetworkType = 2
        Else
            NetworkType = 3
        End If
        '检查输入时不可能发生的情况。
        '分三个部分，按类别检测。
        If (superenab.Checked = True And typesel.Text = "A类网络") Or (superenab.Checked = False And NetworkType = 1) Then
            '检查A类网络的范围。
            If Combo1.Text = "子网个数" Then
                ' 2^22 = 4194304 subnets at most for this class.
                If Val((netnum.Text)) > 2 ^ 22 Then
                    MessageBox.Show("A类网络最多支持2的22次方（4194304）个子网，请您检查您要划分的子网个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "主机个数" Then
                ' 2^24 − 2 = 16777214 hosts, leaving out the network and broadcast addresses.
                If Val(netnum.Text) > 2 ^ 24 - 2 Then
                    MessageBox.Show("A类网络每个子网最多支持16777214个主机，请您检查您要划分的主机个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "CIDR" Then
                If Val(netnum.Text) < 8 Or Val(netnum.Text) > 32 Then
                    MessageBox.Show("A类网络的CIDR值为8~32，请您重新指定您需要的CIDR值，谢谢。")
                    Estop = 1
                    netnum.Focus()
                End If
            End If
        ElseIf (superenab.Checked = True And typesel.Text = "B类网络") Or (superenab.Checked = False And NetworkType = 2) Then
            '检查B类网络的范围。
            If Combo1.Text = "子网个数" Then
                ' 2^14 = 16384 subnets; the host limit below is 2^16 − 2 = 65534.
                If Val((netnum.Text)) > 2 ^ 14 Then
                    MessageBox.Show("B类网络最多支持2的14次方（16384）个子网，请您检查您要划分的子网个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "主机个数" Then
                If Val(netnum.Text) > 2 ^ 16 - 2 Then
                    MessageBox.Show("B类网络每个子网最多支持65534个主机，请您检查您要划分的主机个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "CIDR" Then
                If Val(netnum.Text) < 16 Or Val(netnum.Text) > 32 Then
                    MessageBox.Show("B类网络的CIDR值为16~32，请您重新指定您需要的CIDR值，谢谢。")
                    Estop = 1
                    netnum.Focus()
                End If
            End If
        ElseIf (superenab.Checked = True And typesel.Text = "C类网络") Or (superenab.Checked = False And NetworkType = 3) Then
            '检查C类网络的范围。
            If Combo1.Text = "子网个数" Then
                ' 2^7 = 128 subnets; the host limit below is 2^8 − 2 = 254.
                If Val((netnum.Text)) > 2 ^ 7 Then
                    MessageBox.Show("B类网络最多支持2的7次方（128）个子网，请您检查您要划分的子网个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "主机个数" Then
                If Val(netnum.Text) > 2 ^ 8 - 2 Then
                    MessageBox.Show("C类网络每个子网最多支持254个主机，请您检查您要划分的主机个数。")
                    Estop = 1
                    netnum.Focus()
                End If
            ElseIf Combo1.Text = "CIDR" Then
                If Val(netnum.Text) < 24 Or Val(netnum.Text) > 32 Then
                    MessageBox.Show("C类网络的CIDR值为24~32，请您重新指定您需要的CIDR值，谢谢。")
                    Estop = 1
                    netnum.Focus()
                End If
            End If
        End If
        ' Runs whatever branch was taken above, so a count of 0 is rejected even when Combo1
        ' matched no unit.
        If Val(netnum.Text) <= 0 Then
            MessageBox.Show("您要划分的个数不能为0，请您检查，谢谢。")
            Estop = 1
            netnum.Focus()
        End If
        ' Both timers are stopped before this form hides; Precalc is then shown and its click
        ' handler invoked directly with Nothing for sender and e.
        If Estop = 0 Then
            '' 计算公式。-见模块。
            '将控制输入的部分停止运行，然后将划分的结果显示出来。
            Timer1.Enabled = False
            adtimer.Enabled = False
            number1 = Val(n1.Text)
            number2 = Val(n2.Text)
            number3 = Val(n3.Text)
            number4 = Val(n4.Text)
            networkn = Val(netnum.Text)
            Me.Hide()
            Precalc.Show()
            Precalc.calcu_Click(Nothing, Nothing)
        End If
        ' Reset unconditionally so a failed click does not block the next attempt.
        Estop = 0
    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
    End Sub
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click

    End Sub
    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked
    End Sub
    ''' <summary>
    ''' Writes the date as year/month/day followed by the time of day, as often as Timer1's Interval
    ''' allows; Button1_Click stops it before leaving the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '实现状态栏的改变每回走动的时间Interval属性决定。
        ToolStripStatusLabel3.Text = Year(Now) & "/" & Month(Now) & "/" & DateAndTime.Day(Now) & " " & TimeOfDay
    End Sub
#Region "菜单事件"
    ''' <summary>
    ''' If superenab was checked, unchecking it raises superenab_CheckedChanged, which greys typesel
    ''' and reapplies the first-octet rules to the cleared n1.
    ''' </summary>
    Private Sub 清空ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空ToolStripMenuItem.Click
        n1.Text = ""
        n2.Text = ""
        n3.Text = ""
        netnum.Text = ""
        superenab.Checked = False
    End Sub
    ''' <summary>
    ''' End stops the process at once, without raising the form closing events.
    ''' </summary>
    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        End
    End Sub
#End Region
    ''' <summary>
    ''' Unlike the load check, any error here, whether from the ping, the download or the number
    ''' conversion, jumps to L0 and shows the offline message; a ping that returns False ends the
    ''' method without any message.
    ''' </summary>
    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        '检测更新。
        On Error GoTo L0
        If My.Computer.Network.Ping("www.baidu.com") Then
            Using client As New System.Net.WebClient
                vers = CDbl(client.DownloadString("http://www.softsite.example/ver.txt"))
            End Using
            ' Above 2 opens the update page through explorer; otherwise confirms the current
            ' version.
            If vers > 2 Then
                MessageBox.Show("您好！软件有新的版本可以升级了！单击确定我们将打开一个网页，请您单击下载进行升级！")
                Shell("explorer http://www.softsite.example/update.html", vbMaximizedFocus)
            Else
                MessageBox.Show("恭喜！您使用的是最新的版本！")
            End If
        End If
        ' Keeps normal flow from falling into the error handler.
        Exit Sub
L0:
        MessageBox.Show("程序无法访问网络，请您登陆黄昱系列软件官方网站www.softsite.example查看，谢谢！")
    End Sub
#Region "数字、小点控制"
    ''' <summary>
    ''' On '.' (46) or Tab (9), decides which later octets the class fixes at zero and moves focus
    ''' to the next editable box. Any key first re-enables n2 and n3, so editing n1 lifts earlier
    ''' disabling until the next '.' or Tab.
    ''' </summary>
    Private Sub n1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles n1.KeyPress
        n2.Enabled = True
        n3.Enabled = True
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 9 Then '检测输入的值。
            '防止某些类别的输入，从根本上杜绝逻辑上的输入错误，节省运算时间。
            If Me.superenab.Checked = False Then
                ' Example: 10 disables n2 and n3, 150 disables only n3, 200 leaves both enabled,
                ' and a value above 225 shows an error message.
                If Val((n1.Text)) < 127 Then
                    n2.Enabled = False
                    n2.Text = "0"
                    n3.Enabled = False
                    n3.Text = "0"
                ElseIf Val((n1.Text)) < 191 Then
                    n3.Enabled = False
                    n3.Text = "0"
                ElseIf Val((n1.Text)) > 225 Then
                    n1.Focus()
                    MessageBox.Show("您输入有误，请检查，谢谢。")
                End If
            Else
                ' In supernet mode the chosen class decides instead; C leaves both octets
                ' editable.
                If Me.typesel.Text = "A类网络" Then
                    n2.Enabled = False
                    n2.Text = "0"
                    n3.Enabled = False
                    n3.Text = "0"
                ElseIf Me.typesel.Text = "B类网络" Then
                    n3.Enabled = False
                    n3.Text = "0"
                End If
            End If
            ' Skips straight to netnum when the class leaves n2 fixed.
            If n2.Enabled = True Then
                n2.Focus()
            Else
                Me.netnum.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' '.' or Tab in n2 goes to n3 if it is still editable, otherwise to netnum.
    ''' </summary>
    Private Sub n2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles n2.KeyPress
        '''' 控制小点。
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 9 Then
            If n3.Enabled = True Then
                n3.Focus()
            Else
                netnum.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' '.' or Tab in n3 moves focus to netnum, skipping n4.
    ''' </summary>
    Private Sub n3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles n3.KeyPress
        '''' 控制小点。
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 9 Then
            KeyAscii = 0
            Me.netnum.Focus()
        End If
    End Sub
    Private Sub n1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles n1.TabIndexChanged

    End Sub
    Private Sub n1_TabStopChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles n1.TabStopChanged
    End Sub
    ''' <summary>
    ''' sender is typed Object, so TextLength and selectionstart are resolved at run time.
    ''' </summary>
    Private Sub n1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n1.TextChanged
        '屏蔽汉字以及除了数字外的其它字符。
        Dim s As String = ""
        Dim I, Tlen, CurLoc As Integer
        Tlen = sender.TextLength
        CurLoc = sender.selectionstart
        ' Keeps only digits and moves the caret back once per removed character. Example: typing
        ' 'a' between '1' and '2' gives '1a2' with the caret at 2; s becomes '12' and the caret
        ' returns to 1.
        For I = 0 To Tlen - 1
            If Char.IsDigit(sender.Text(I)) Then
                s = s & sender.Text(I)
            Else
                CurLoc = CurLoc - 1
            End If
        Next I
        ' Setting Text raises TextChanged again. On that pass every character is a digit, so
        ' nothing more changes. If no digits remain, s stays "" and the box ends up empty.
        sender.Text = s
        sender.SelectionStart = CurLoc
    End Sub
#End Region
    Private Sub 支持ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Each tick pings a public host. On success it sets ada to 1, starts the rotation timer and
    ''' downloads the message adtimes selects; a failed download leaves the previous text in place.
    ''' </summary>
    Private Sub adtimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adtimer.Tick
        '将广告的更新代码与处理方式分开。
        Try
            If My.Computer.Network.Ping("www.baidu.com") Then
                ada = 1
                adfrequence.Enabled = True
                Using client As New System.Net.WebClient
                    '检测新消息，并显示最新消息。
                    If adtimes = 0 Then
                        Try
                            ToolStripStatusLabel2.Text = client.DownloadString("http://www.softsite.example/ad/bar/1.txt")
                        Catch ex As Exception
                            '启动时，不检测错误。
                        End Try
                    ElseIf adtimes = 1 Then
                        Try
                            ToolStripStatusLabel2.Text = client.DownloadString("http://www.softsite.example/ad/bar/2.txt")
                        Catch ex As Exception
                            '启动时，不检测错误。
                        End Try
                    ElseIf adtimes = 2 Then

                        Try
                            ToolStripStatusLabel2.Text = client.DownloadString("http://www.softsite.example/ad/bar/3.txt")
                        Catch ex As Exception
                            '启动时，不检测错误。
                        End Try
                    ElseIf adtimes = 3 Then

                        Try
                            ToolStripStatusLabel2.Text = client.DownloadString("http://www.softsite.example/ad/bar/4.txt")
                        Catch ex As Exception
                            '启动时，不检测错误。
                        End Try
                    End If
                End Using
                ' True only on the first successful tick after load or after a failure, so the ad
                ' page is reloaded once per reconnection rather than on every tick.
                If ada <> adb Then
                    Me.WebBrowser1.Navigate("http://www.softsite.example/ad/web.html")
                    WebBrowser1.Visible = True
                    doyoukn.Visible = False
                End If
                ' Remembers this tick's state for the comparison on the next tick.
                adb = ada
            Else
                ' Stopping adfrequence freezes adtimes until a ping succeeds again; resetting both
                ' flags makes that next success count as a change.
                adfrequence.Enabled = False
                ada = 0
                adb = ada
                WebBrowser1.Visible = False
                doyoukn.Visible = True
            End If
        Catch pex As System.Net.NetworkInformation.PingException
            ada = 0
            adb = ada
            WebBrowser1.Visible = False
            doyoukn.Visible = True
        End Try
        '这部分是为了节省用户上网流量。
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '移动到其它地方了。
    End Sub
    ''' <summary>
    ''' Checking clears the class choice so Button1_Click reports it until one is picked; unchecking
    ''' greys the selector and reapplies the first-octet rules used in n1_KeyPress.
    ''' </summary>
    Private Sub superenab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles superenab.CheckedChanged
        If superenab.Checked Then
            typesel.SelectedIndex = -1
            lables.ForeColor = Color.Black
            typesel.Enabled = True
            typesel.Focus()
        Else
            lables.ForeColor = Color.Gray
            typesel.Enabled = False
            If Val((n1.Text)) < 127 Then
                n2.Enabled = False
                n2.Text = "0"
                n3.Enabled = False
                n3.Text = "0"
            ElseIf Val((n1.Text)) < 191 Then
                n3.Enabled = False
                n3.Text = "0"
            End If
        End If

    End Sub
    Private Sub netnum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles netnum.KeyPress
        ' Tab in netnum moves focus to the supernet checkbox.
        If Asc(e.KeyChar) = 9 Then superenab.Focus()
        ' Only digits and backspace reach the box. Pasted text is not filtered here.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub netnum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles netnum.TextChanged
    End Sub
    ''' <summary>
    ''' Picking C clears and re-enables n2 and n3, B only n2; picking A changes nothing here, and
    ''' its octets are fixed at zero when '.' or Tab is pressed in n1.
    ''' </summary>
    Private Sub typesel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typesel.SelectedIndexChanged
        If typesel.Text = "C类网络" Then
            n2.Text = ""
            n2.Enabled = True
            n3.Text = ""
            n3.Enabled = True
        ElseIf typesel.Text = "B类网络" Then
            n2.Text = ""
            n2.Enabled = True
        End If
    End Sub
    Private Sub 版权声明ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 版权声明ToolStripMenuItem.Click
        MessageBox.Show("本产品由黄昱系列软件设计、研发，并由黄昱系列软件提供技术支持")
    End Sub
    Private Sub 技术支持ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 技术支持ToolStripMenuItem.Click
        Me.TabControl1.SelectedTab = Me.TabPage2
    End Sub
    ''' <summary>
    ''' Same digit filter and caret adjustment as n1_TextChanged.
    ''' </summary>
    Private Sub n2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n2.TextChanged
        '屏蔽汉字以及除了数字外的其它字符。
        Dim s As String = ""
        Dim I, Tlen, CurLoc As Integer
        Tlen = sender.TextLength
        CurLoc = sender.selectionstart
        For I = 0 To Tlen - 1
            If Char.IsDigit(sender.Text(I)) Then
                s = s & sender.Text(I)
            Else
                CurLoc = CurLoc - 1
            End If
        Next I
        sender.Text = s
        sender.SelectionStart = CurLoc
    End Sub
    ''' <summary>
    ''' Also handles n2.TextChanged, so both filters run on each change; text that is already
    ''' digit-only passes through unchanged.
    ''' </summary>
    Private Sub n2_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n2.TextChanged
        '屏蔽汉字以及除了数字外的其它字符。
        Dim s As String = ""
        Dim I, Tlen, CurLoc As Integer
        Tlen = sender.TextLength
        CurLoc = sender.selectionstart
        For I = 0 To Tlen - 1
            If Char.IsDigit(sender.Text(I)) Then
                s = s & sender.Text(I)
            Else
                CurLoc = CurLoc - 1
            End If
        Next I
        sender.Text = s
        sender.SelectionStart = CurLoc
    End Sub
    ''' <summary>
    ''' Each mouse-move handler below puts a fixed hint in ToolStripStatusLabel1; the last one
    ''' hovered stays until another replaces it.
    ''' </summary>
    Private Sub Button1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseMove
        ToolStripStatusLabel1.Text = "有问题？找客服！QQ:1000000001"
    End Sub
    Private Sub updat_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles updat.MouseMove
        ToolStripStatusLabel1.Text = "黄昱系列软件提供软件升级服务。"
    End Sub
    Private Sub superenab_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles superenab.MouseMove
        ToolStripStatusLabel1.Text = "黄昱系列软件的计算引擎支持超网划分。"
    End Sub
    Private Sub doyoukn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles doyoukn.MouseMove
        ToolStripStatusLabel1.Text = "及时升级软件可以让您体验最新的功能！"
    End Sub
    ''' <summary>
    ''' Fires when the label's text changes, not on hover.
    ''' </summary>
    Private Sub doyoukn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doyoukn.TextChanged
        ToolStripStatusLabel1.Text = "黄昱系列软件是INTEL的合作伙伴。"
    End Sub
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
    End Sub
    Private Sub GroupBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox1.MouseMove
        ToolStripStatusLabel1.Text = "您的支持是我们最大的动力！"
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ToolStripStatusLabel1.Text = "黄昱系列软件合作伙伴：豆豆软件站"
    End Sub
    Private Sub 客户服务ToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 客户服务ToolStripMenuItem.MouseMove
        ToolStripStatusLabel1.Text = "有问题？找客服！QQ:1000000001"
    End Sub
    Private Sub Combo1_ChangeUICues(ByVal sender As Object, ByVal e As System.Windows.Forms.UICuesEventArgs) Handles Combo1.ChangeUICues
    End Sub
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
    End Sub
    Private Sub Combo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.TextChanged
    End Sub
    ''' <summary>
    ''' explorer is handed the address to open; On Error Resume Next hides any failure to start it.
    ''' </summary>
    Private Sub 豆豆软件站ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 豆豆软件站ToolStripMenuItem.Click
        On Error Resume Next
        Shell("explorer http://down.ddvip.com/", vbNormalFocus)
    End Sub
    Private Sub 电脑杂志网ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 电脑杂志网ToolStripMenuItem.Click
        On Error Resume Next
        Shell("explorer  http://www.pcmags.com.cn/", vbNormalFocus)
    End Sub
    ''' <summary>
    ''' Same digit filter and caret adjustment as n1_TextChanged.
    ''' </summary>
    Private Sub n3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n3.TextChanged

        '屏蔽汉字以及除了数字外的其它字符。
        Dim s As String = ""
        Dim I, Tlen, CurLoc As Integer
        Tlen = sender.TextLength
        CurLoc = sender.selectionstart
        For I = 0 To Tlen - 1
            If Char.IsDigit(sender.Text(I)) Then
                s = s & sender.Text(I)
            Else
                CurLoc = CurLoc - 1
            End If
        Next I
        sender.Text = s
        sender.SelectionStart = CurLoc
    End Sub
    ''' <summary>
    ''' Advances adtimes 0→1→2→3→0, so adtimer_Tick's message changes at most once per adfrequence
    ''' interval.
    ''' </summary>
    Private Sub adfrequence_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adfrequence.Tick
        '定时器与状态栏变化。
        Select Case adtimes
            Case 0
                adtimes = 1
            Case 1
                adtimes = 2
            Case 2
                adtimes = 3
            Case 3
                adtimes = 0
        End Select
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub
    ''' <summary>
    ''' Hovering the bare form restores the default hint.
    ''' </summary>
    Private Sub Main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ToolStripStatusLabel1.Text = "有问题？找客服！QQ:1000000001"
    End Sub

    ''' <summary>
    ''' Opens an information page through explorer, ignoring any failure to start it.
    ''' </summary>
    Private Sub 超值信息AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 超值信息AToolStripMenuItem.Click
        On Error Resume Next
        Shell("explorer http://www.softsite.example/info/info1.html", vbMaximizedFocus)
    End Sub
    Private Sub 超值信息BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 超值信息BToolStripMenuItem.Click
        On Error Resume Next
        Shell("explorer http://www.softsite.example/info/info2.html", vbMaximizedFocus)
    End Sub
End Class
