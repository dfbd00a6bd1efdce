''' <summary>
''' Drives the program's own forms for the tests. Every test body runs on one thread, as the program
''' runs on its one UI thread, and each message box that comes up is read and answered.
''' </summary>
Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As System.Threading.Thread = StartWorker()
    Public ReadOnly Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK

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

    ''' <summary>Runs body on the UI thread with Main shown, closing any results window first.</summary>
    Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Using done As New System.Threading.ManualResetEventSlim
            work.Add(Sub()
                         Dim watch As New Timer With {.Interval = 50}
                         AddHandler watch.Tick, AddressOf Answered
                         Try
                             Shown.Clear()
                             Answer = DialogResult.OK
                             If Application.OpenForms.OfType(Of DrabeNix.Precalc).Any() Then Forms.Precalc.Close()
                             Forms.Main.Show()
                             watch.Start()
                             body()
                         Catch ex As Exception
                             err = ex
                         End Try
                         watch.Dispose()
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    Function Forms() As DrabeNix.My.MyProject.MyForms
        Return DrabeNix.My.MyProject.Forms
    End Function

    Private Sub Answered(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
            Shown.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
            f.DialogResult = Answer
        Next
    End Sub

    ''' <summary>Types the address and count into Main as a user does, clicks 计算 and returns the results.</summary>
    Function Calculate(ByVal address As String, ByVal mode As String, ByVal count As String) As String
        Dim main = Forms.Main
        Dim octets = address.Split("."c)
        main.n1.Text = octets(0)
        main.n2.Text = octets(1)
        main.n3.Text = octets(2)
        main.Combo1.SelectedItem = mode
        main.netnum.Text = count
        main.Button1.PerformClick()
        If Not Application.OpenForms.OfType(Of DrabeNix.Precalc).Any() Then Return Nothing
        Return Forms.Precalc.RichTextBox1.Text
    End Function
End Module
