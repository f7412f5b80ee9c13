Imports System.Reflection

' Windows Forms under Mono crash when tests run side by side.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: answering the program's modal dialogs, firing its timers and private
' handlers, and running a scenario that ends the program with End in a child process.
Friend Module Ui
    Friend Echo As Boolean

    ' Runs action, then keeps the message loop going until one modal dialog per answer has been
    ' answered, in order. A file dialog is accepted with its own button, on the FileName that was
    ' given to it. Returns the message boxes' texts (a file dialog's title).
    Friend Function Answering(ByVal action As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If seen.Count < answers.Length AndAlso f.Modal AndAlso f.Visible Then
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       seen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                       If Echo Then Console.WriteLine(seen(seen.Count - 1))
                                       If text Is Nothing AndAlso answers(seen.Count - 1) = DialogResult.OK Then
                                           f.AcceptButton.PerformClick()
                                       Else
                                           f.DialogResult = answers(seen.Count - 1)
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
            Pump(Function() seen.Count = answers.Length, 30)
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    ' Keeps the message loop going until done() holds or the seconds run out.
    Friend Function Pump(ByVal done As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Friend Sub Tick(ByVal t As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    ' The main form that the program's My.MyApplication start creates.
    Friend Function CreatedMainForm(ByVal app As Object) As Form
        CallPrivate(app, "OnCreateMainForm")
        Return app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
    End Function

    Friend Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ' Runs Main below with these arguments in another process; returns what it printed once it
    ' has ended.
    Friend Function RunChild(ByVal ParamArray args() As String) As String
        Dim info As New ProcessStartInfo(GetType(Ui).Assembly.Location, String.Join(" ", args.Select(Function(a) """" & a & """")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using child As Process = Process.Start(info)
            Dim output As String = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(60000), "the program did not end: " & output)
            Return output
        End Using
    End Function

    Friend Function TempFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "red-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' The child process's entry: the scenarios whose last step is End.
    Sub Main(ByVal args() As String)
        Echo = True
        Select Case args(0)
            Case "quit"
                Dim icon As New RedFactory.redicon With {.garmezo_last_proc = "JUSTHIDE"}
                icon.Show()
                icon.QuitterToolStripMenuItem1.PerformClick()
            Case "nosource"
                Dim avs As String = Path.Combine(TempFolder(), "film.avs")
                File.WriteAllText(avs, "MPEG2Source(""nowhere.d2v"")")
                Red264Tests.Choose(Red264Tests.Opened(), avs)
            Case "encode", "stop"
                Dim g As Red264.garmezo = Red264Tests.Ready(args(1), args(2), args(3))
                AddHandler g.garmezo_getinf.TextChanged, Sub() Console.WriteLine(g.garmezo_getinf.Text)
                If args(0) = "encode" Then
                    Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.OK, DialogResult.No)
                Else
                    ' Stop is clicked from a timer, since the encode keeps the message loop.
                    Dim stopper As New Timer With {.Interval = 200, .Enabled = True}
                    AddHandler stopper.Tick, Sub()
                                                 If File.Exists(args(3)) Then stopper.Stop() : g.garmezo_stop.PerformClick()
                                             End Sub
                    Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.Yes)
                End If
        End Select
        Console.WriteLine("not ended")
    End Sub
End Module
