Imports System.ComponentModel
Public Class Precalc
    Dim NetworkNuNew As Long
    Dim mi As Long
    Dim BorrowedBits As Long
    Dim bvalue As Long
    Dim cvalue As Long
    Dim lastym As Long
    Dim blocksz As Long
    Dim FirstValue As Long
    Dim NextValue As Long
    Dim Ntype As Long
    Dim countn As Long
    Dim AllCount As Long
    Dim hs As Long
    Dim n1 As Long
    Dim n2 As Long
    Dim progre As Double
    Dim nettypeba As Long
    Dim editok As Integer
    ''' <summary>
    ''' Entry point for a run. It has no Handles clause and calcu is hidden, so it runs only when
    ''' called. editok is 1 for the whole run so clicks on the results box do not offer editing.
    ''' A run that reaches the end, or stops on an error, sets editok back to 0 and re-enables calcu.
    ''' </summary>
    Public Sub calcu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        editok = 1
        calcu.Enabled = False

        Label1.ForeColor = Color.Black
        calcu.Text = "计算中。。"

        RichTextBox1.ReadOnly = True
        RichTextBox1.Clear()

        mi = 0
        bvalue = 0
        cvalue = 0
        n1 = 0
        n2 = 0
        countn = 0
        FirstValue = 0
        NextValue = 0
        AllCount = 0
        NetworkNuNew = Int(networkn)
        If Main.superenab.Checked Then
            '也就是说在只能模式下程序要对用户输入的信息进行分析，分析该网段为何网络类型。
            If Main.typesel.Text = "A类网络" Then
                Ntype = 1
            ElseIf Main.typesel.Text = "B类网络" Then
                Ntype = 2
            ElseIf Main.typesel.Text = "C类网络" Then
                Ntype = 3
            End If
            ' First octet 1 to 126 counts as class A and 128 to 190 as class B. Everything else,
            ' including 127 and 191 and above, counts as class C.
            If number1 >= 1 And number1 < 127 Then
                nettypeba = 1
            ElseIf number1 > 127 And number1 < 191 Then
                nettypeba = 2
            Else
                nettypeba = 3
            End If
        Else
            '如果是常规模式下，IP的类型是通过IP地址的数值大小判断的，所以直接根据IP地址数值大小判断网络类型
            If number1 >= 1 And number1 < 127 Then
                Ntype = 1
                nettypeba = 1
            ElseIf number1 > 127 And number1 < 191 Then
                Ntype = 2
                nettypeba = 2
            Else
                Ntype = 3
                nettypeba = 3
            End If
        End If
        '如果用户选择要划分的是子网数
        '故，当用户划分子网数时，子网数=2^m
        '令2^m=x，则有m=log2(x)=ln(x)/ln(2)，不是整数时向上取整
        If Main.Combo1.Text = "子网个数" Then
            ' mi is log2 of the subnet count, rounded up. For example, 5 subnets gives log2 =
            ' 2.32, so mi = 3 (8 subnets). 8 subnets gives exactly 3.
            mi = Int(Math.Log(NetworkNuNew) / Math.Log(2))
            If Int(Math.Log(NetworkNuNew) / Math.Log(2)) < Math.Log(NetworkNuNew) / Math.Log(2) Then
                mi = mi + 1
            End If
        ElseIf Main.Combo1.Text = "主机个数" Then
            ' hs = log2(hosts + 2), rounded up. For example, 30 hosts gives log2(32) = 5, so hs =
            ' 5, and class C then gets mi = 8 - 5 = 3.
            hs = Math.Ceiling(Math.Log(networkn + 2) / Math.Log(2))
            If Ntype = 1 Then
                mi = 24 - hs
            ElseIf Ntype = 2 Then
                mi = 16 - hs
            Else
                mi = 8 - hs
            End If
        ElseIf Main.Combo1.Text = "CIDR" Then
            Select Case Ntype
                Case 1
                    ' The prefix length minus the class's default prefix. For example, /26 on
                    ' class C gives mi = 2.
                    mi = networkn - 8
                Case 2
                    mi = networkn - 16
                Case 3
                    mi = networkn - 24
            End Select
        End If
        ' BorrowedBits is the prefix length less the class's own. AllCount = 2^BorrowedBits is the
        ' subnet count that progress is measured against. More hosts than the class holds, or a
        ' prefix shorter than its own, would borrow fewer than 0 bits; that is taken as 0.
        If mi < 0 Then mi = 0
        BorrowedBits = mi
        ' Each full 8 borrowed bits turns one mask octet into 255, cvalue first and then bvalue,
        ' for as many octets as the class has before its last: two in A, one in B, none in C.
        ' The remaining 0 to 8 bits choose lastym. For example, mi = 10 gives cvalue = 255, then 2
        ' bits, so lastym = 192.
        If mi >= 8 And Ntype < 3 Then cvalue = 255 : mi = mi - 8
        If mi >= 8 And Ntype < 2 Then bvalue = 255 : mi = mi - 8
        Select Case mi
            Case Is = 0
                lastym = 0
            Case Is = 1
                lastym = 128
            Case Is = 2
                lastym = 192
            Case Is = 3
                lastym = 224
            Case Is = 4
                lastym = 240
            Case Is = 5
                lastym = 248
            Case Is = 6
                lastym = 252
            Case Is = 7
                lastym = 254
            Case Is = 8
                lastym = 255
        End Select
        ' blocksz is the block width minus one. Mask 192 gives 63, so one subnet spans FirstValue
        ' to FirstValue+63 and the next starts 64 higher. Mask 255 gives 0, one address a block.
        blocksz = 255 - lastym
        AllCount = 2 ^ BorrowedBits
        RichTextBox1.AppendText("您需要划分的IP网段为：" & number1 & "." & number2 & "." & number3 & "." & number4 & vbNewLine)
        Select Case Ntype
            Case Is = 1
                If bvalue = 0 And cvalue = 0 Then
                    RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：" & "255." & lastym & ".0.0" & vbNewLine)
                ElseIf cvalue = 255 And bvalue = 0 Then
                    RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：" & "255.255." & lastym & ".0" & vbNewLine)
                ElseIf cvalue = 255 And bvalue = 255 Then
                    RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：" & "255.255.255." & lastym & vbNewLine)
                End If
            Case Is = 2
                If bvalue = 0 And cvalue = 0 Then
                    RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：255.255." & lastym & ".0" & vbNewLine)
                ElseIf cvalue = 255 Then
                    RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：255.255.255." & lastym & vbNewLine)
                End If
            Case Is = 3
                RichTextBox1.AppendText("您需要划分的IP子网的子网掩码为：255.255.255." & lastym & vbNewLine)
        End Select
        RichTextBox1.AppendText("您需要划分的" & Main.Combo1.Text & "是：" & Main.netnum.Text & "个。")
        RichTextBox1.AppendText(vbNewLine & "每段子网的网络号是TO前IP的最后一位减1" & vbNewLine)
        RichTextBox1.AppendText("每段子网的广播地址是TO后IP最后一位加1" & vbNewLine)
        Select Case Ntype
            Case Is = 1
                If bvalue = 0 And cvalue = 0 Then
                    While FirstValue < 256
                        countn = countn + 1
                        NextValue = FirstValue + blocksz
                        Application.DoEvents()
                        ' Any runtime error from here jumps to L4, which reports it, re-enables
                        ' calcu and resets editok. For example, ProgressBar1.Value throws when
                        ' progre is above Maximum (100 by default).
                        On Error GoTo L4
                        RichTextBox1.AppendText(countn & "）" & number1 & "." & FirstValue & ".0.1 To " & number1 & "." & NextValue & ".255.254" & vbNewLine)
                        Application.DoEvents()
                        progre = countn / AllCount * 100
                        Application.DoEvents()
                        Label1.Text = "已完成" & progre & "%"
                        Application.DoEvents()
                        ProgressBar1.Value = progre
                        FirstValue = NextValue + 1
                    End While
                ElseIf cvalue = 255 And bvalue = 0 Then
                    While FirstValue < 256
                        While n1 < 256 And FirstValue < 256
                            countn = countn + 1
                            NextValue = FirstValue + blocksz
                            Application.DoEvents()
                            On Error GoTo L4
                            RichTextBox1.AppendText(countn & "）" & number1 & "." & n1 & "." & FirstValue & ".1 To " & number1 & "." & n1 & "." & NextValue & ".254" & vbNewLine)
                            Application.DoEvents()
                            progre = countn / AllCount * 100
                            Application.DoEvents()
                            Label1.Text = "已完成" & progre & "%"
                            Application.DoEvents()
                            ProgressBar1.Value = progre
                            FirstValue = NextValue + 1
                            ' When the third octet reaches 255, it restarts at 0 and the outer
                            ' loop moves on to the next second octet, n1.
                            If FirstValue >= 255 And n1 < 255 Then
                                FirstValue = 0

                                Exit While
                            End If
                        End While
                        n1 = n1 + 1
                    End While
                ElseIf cvalue = 255 And bvalue = 255 Then
                    ' Here progress updates once for each n1 value, not once for each subnet line.
                    While n2 < 256 And FirstValue < 256
                        While n1 < 256

                            While FirstValue < 256
                                countn = countn + 1
                                NextValue = FirstValue + blocksz
                                Application.DoEvents()
                                On Error GoTo L4
                                RichTextBox1.AppendText(countn & "）" & number1 & "." & n1 & "." & n2 & "." & FirstValue & " To " & number1 & "." & n1 & "." & n2 & "." & NextValue & vbNewLine)
                                FirstValue = NextValue + 1
                            End While
                            Application.DoEvents()
                            progre = countn / AllCount * 100
                            Application.DoEvents()
                            Label1.Text = "已完成" & progre & "%"
                            Application.DoEvents()
                            ProgressBar1.Value = progre
                            n1 = n1 + 1


                            ' NextValue and FirstValue return to 0 so the inner loop runs again
                            ' for the next n1.
                            If n2 < 256 And NextValue >= 255 Then
                                NextValue = 0
                                FirstValue = 0
                            End If
                            If n1 >= 256 And n2 < 256 Then
                                n1 = 0
                                Exit While
                            End If
                        End While

                        n2 = n2 + 1

                    End While
                End If
            Case Is = 2
                If cvalue = 0 Then
                    While FirstValue < 256
                        countn = countn + 1
                        NextValue = FirstValue + blocksz
                        Application.DoEvents()
                        On Error GoTo L4
                        RichTextBox1.AppendText(countn & "）" & number1 & "." & number2 & "." & FirstValue & ".1 To " & number1 & "." & number2 & "." & NextValue & ".254" & vbNewLine)
                        Application.DoEvents()
                        progre = countn / AllCount * 100
                        Application.DoEvents()
                        Label1.Text = "已完成" & progre & "%"
                        Application.DoEvents()
                        ProgressBar1.Value = progre
                        FirstValue = NextValue + 1
                    End While
                ElseIf cvalue = 255 Then
                    While FirstValue < 256
                        While n1 < 256 And FirstValue < 256
                            countn = countn + 1
                            NextValue = FirstValue + blocksz
                            Application.DoEvents()
                            On Error GoTo L4
                            RichTextBox1.AppendText(countn & "）" & number1 & "." & number2 & "." & n1 & "." & FirstValue & " To " & number1 & "." & number2 & "." & n1 & "." & NextValue & vbNewLine)
                            Application.DoEvents()
                            progre = countn / AllCount * 100
                            Application.DoEvents()
                            Label1.Text = "已完成" & progre & "%"
                            Application.DoEvents()
                            ProgressBar1.Value = progre
                            FirstValue = NextValue + 1
                            If FirstValue > 255 And n1 < 255 Then
                                FirstValue = 0

                                Exit While
                            End If
                        End While
                        n1 = n1 + 1
                    End While
                End If
            Case Is = 3
                ' The class C list shows host addresses only: it starts at 1, narrows each block
                ' by 2 and steps a whole block. With mask 192, blocksz becomes 61, so the ranges
                ' are 1 To 62, then 65 To 126, and so on. Masks 254 and 255 leave no host range
                ' to narrow to, so their blocks are listed whole.
                If lastym < 254 Then FirstValue = 1 : blocksz = blocksz - 2
                While FirstValue < 256
                    countn = countn + 1
                    NextValue = FirstValue + blocksz
                    Application.DoEvents()
                    On Error GoTo L4
                    RichTextBox1.AppendText(countn & "）" & number1 & "." & number2 & "." & number3 & "." & FirstValue & " To " & number1 & "." & number2 & "." & number3 & "." & NextValue & vbNewLine)
                    Application.DoEvents()
                    progre = countn / AllCount * 100
                    Application.DoEvents()
                    Label1.Text = "已完成" & progre & "%"
                    Application.DoEvents()
                    ProgressBar1.Value = progre
                    FirstValue = FirstValue + 256 - lastym
                End While
        End Select

        calcu.Text = "计算"
        calcu.Enabled = True
        On Error GoTo L4
        RichTextBox1.SelectionStart = 1
        editok = 0
L4:
        If Err.Number <> 0 Then
            MessageBox.Show("计算时出现错误：" & Err.Description)
            calcu.Text = "计算"
            calcu.Enabled = True
            editok = 0
        End If
    End Sub

    ''' <summary>
    ''' Closing the form brings Main back and restarts its two timers, the same as backmain_Click.
    ''' </summary>
    Private Sub PreCalc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
        Main.Show()
        Main.Timer1.Enabled = True
        Main.adtimer.Enabled = True
    End Sub

    Private Sub PreCalc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        editok = 0
        ' Matches the 12-point font that the designer gives RichTextBox1.
        midToolStripMenuItem.Checked = True
    End Sub

    Private Sub bigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bigToolStripMenuItem.Click
        RichTextBox1.Font = New System.Drawing.Font("宋体", 14, FontStyle.Regular)
        bigToolStripMenuItem.Checked = True
        smallToolStripMenuItem.Checked = False
        midToolStripMenuItem.Checked = False
    End Sub

    Private Sub midToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles midToolStripMenuItem.Click
        RichTextBox1.Font = New System.Drawing.Font("宋体", 12, FontStyle.Regular)
        smallToolStripMenuItem.Checked = False
        bigToolStripMenuItem.Checked = False
        midToolStripMenuItem.Checked = True
    End Sub

    Private Sub smallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smallToolStripMenuItem.Click
        RichTextBox1.Font = New System.Drawing.Font("宋体", 10, FontStyle.Regular)
        bigToolStripMenuItem.Checked = False
        midToolStripMenuItem.Checked = False
        smallToolStripMenuItem.Checked = True
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Title = "黄昱子网划分工具-计算结果保存"
        saveFileDialog1.Filter = "RTF 文件|*.rtf"
        saveFileDialog1.FileName = ""
        saveFileDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName empty, so nothing is written.
        If saveFileDialog1.FileName <> "" Then
            RichTextBox1.SaveFile(saveFileDialog1.FileName, RichTextBoxStreamType.RichText)
        End If
    End Sub
    Private Sub RichTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click
        ' Editing is offered only between runs and only while the box is still read-only. Once it
        ' is unlocked, clicks no longer prompt.
        If editok = 0 And RichTextBox1.ReadOnly = True Then

            If MsgBox("是否需要编辑结果？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                RichTextBox1.ReadOnly = False
                Label1.Text = "计算结果被您编辑。"
                Label1.ForeColor = Color.Red
            Else
                RichTextBox1.ReadOnly = True
            End If
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub backmain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backmain.Click
        Me.Dispose()
        Main.Show()
        Main.Timer1.Enabled = True
        Main.adtimer.Enabled = True
    End Sub
End Class
