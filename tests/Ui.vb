''' <summary>
''' Drives the program's own forms for the tests. Every test body runs on one thread, as the program
''' runs on its one UI thread; each message box that comes up is read and answered, and a save
''' dialog is given the file name in SaveAs.
''' </summary>
Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As System.Threading.Thread = StartWorker()
    Private Const Instance = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Public ReadOnly Shown As New List(Of String)
    Public Answer As DialogResult
    Public SaveAs As String

    Private Function StartWorker() As System.Threading.Thread
        Dim t As New System.Threading.Thread(Sub()
                                                  For Each a In work.GetConsumingEnumerable()
                                                      a()
                                                  Next
                                              End Sub)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread with Main shown.</summary>
    Sub Run(ByVal body As Action)
        Dim err As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New System.Threading.ManualResetEventSlim
            work.Add(Sub()
                         Dim watch As New Timer With {.Interval = 50}
                         AddHandler watch.Tick, AddressOf Answered
                         Try
                             Shown.Clear()
                             Answer = DialogResult.OK
                             Back()
                             watch.Start()
                             body()
                         Catch ex As Exception
                             err = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         End Try
                         watch.Dispose()
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>Closes the results window if it is open, which brings Main back.</summary>
    Sub Back()
        If Application.OpenForms.OfType(Of DrabeNix.Precalc).Any() Then Forms.Precalc.Close()
        Forms.Main.Show()
    End Sub

    Function Forms() As DrabeNix.My.MyProject.MyForms
        Return DrabeNix.My.MyProject.Forms
    End Function

    Private Sub Answered(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Shown.Add(f.GetType().GetField("msgbox_text", Instance).GetValue(f))
                f.DialogResult = Answer
            ElseIf f.GetType().Name = "DialogForm" Then
                f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = SaveAs
                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Raises an event of a control or timer through its own protected On... method.</summary>
    Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, Instance).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Function Key(ByVal box As Control, ByVal c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        Raise(box, "OnKeyPress", e)
        Return e.Handled
    End Function

    ''' <summary>Runs body with www.baidu.com and www.softsite.example no longer mapped in /etc/hosts.</summary>
    Sub Offline(ByVal body As Action)
        Dim hosts = IO.File.ReadAllText("/etc/hosts")
        IO.File.WriteAllText("/etc/hosts", hosts.Replace("www.baidu.com", "unmapped.invalid").Replace("www.softsite.example", "unmapped.invalid"))
        Try
            body()
        Finally
            IO.File.WriteAllText("/etc/hosts", hosts)
        End Try
    End Sub

    ''' <summary>The file that the stub site serves, by its path under stubs/site.</summary>
    Function SiteFile(ByVal name As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/site", name))
    End Function

    ''' <summary>
    ''' Runs body with an explorer on PATH that records the URLs it is asked to open, and returns
    ''' them once count have come.
    ''' </summary>
    Function Opened(ByVal count As Integer, ByVal body As Action) As String()
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        IO.File.WriteAllText(dir & "/explorer", "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & dir & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & dir & "/explorer").WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & path)
        Try
            body()
            Dim urls As String() = {}
            For i = 1 To 50
                If IO.File.Exists(dir & "/opened") Then urls = IO.File.ReadAllLines(dir & "/opened")
                If urls.Length >= count Then Exit For
                System.Threading.Thread.Sleep(100)
            Next
            Return urls
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Function

    ''' <summary>
    ''' Types the address and count into Main as a user does, with 超网支持 and the class chosen when
    ''' cls is given ("" for none), clicks 计算 and returns the results' lines, or Nothing when no
    ''' results window opened.
    ''' </summary>
    Function Calculate(ByVal address As String, ByVal mode As String, ByVal count As String, Optional ByVal cls As String = Nothing) As String()
        Back()
        Shown.Clear()
        Dim main = Forms.Main
        main.superenab.Checked = False
        main.superenab.Checked = cls IsNot Nothing
        If cls <> "" Then main.typesel.SelectedItem = cls
        Dim octets = address.Split("."c)
        main.n1.Text = octets(0)
        main.n2.Text = octets(1)
        main.n3.Text = octets(2)
        main.Combo1.SelectedItem = mode
        main.netnum.Text = count
        main.Button1.PerformClick()
        If Not Application.OpenForms.OfType(Of DrabeNix.Precalc).Any() Then Return Nothing
        Return Forms.Precalc.RichTextBox1.Text.Replace(vbCr, "").Split(New Char() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Checks the mask line and the first and last ranges of a result.</summary>
    Sub AssertDivision(ByVal result As String(), ByVal mask As String, ByVal first As String, ByVal last As String)
        Assert.Equal("您需要划分的IP子网的子网掩码为：" & mask, result(1))
        Assert.Equal(first, result(5))
        Assert.Equal(last, result.Last())
    End Sub
End Module
