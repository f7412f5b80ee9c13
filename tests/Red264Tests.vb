Imports Red264

''' <summary>
''' Drives Red264's garmezo window in this process through its controls and dialogs; scenarios whose
''' last step is End run in a child process through RunChild instead.
''' </summary>
Public Class Red264Tests
    ''' <summary>
    ''' Full path of the example script, fixed once the current directory has moved to the project
    ''' root.
    ''' </summary>
    Private Shared ReadOnly Avs As String

    ' Red264 runs from the project's root folder, where example/film.avs finds its D2V.
    Shared Sub New()
        ' Four folders up from the test assembly; the script's relative D2V path and the
        ' "example/film.d2v" expected later both depend on this directory.
        Directory.SetCurrentDirectory(Path.Combine(Path.GetDirectoryName(GetType(Red264Tests).Assembly.Location), "..", "..", "..", ".."))
        ' GetFullPath resolves against the current directory, so this must follow
        ' SetCurrentDirectory.
        Avs = Path.GetFullPath("example/film.avs")
    End Sub

    ''' <summary>
    ''' A new window rather than the default instance, shown so that its Load has run before a test
    ''' touches its controls.
    ''' </summary>
    Friend Shared Function Opened() As garmezo
        Dim g As New garmezo()
        g.Show()
        Return g
    End Function

    Friend Shared Sub Choose(ByVal g As garmezo, ByVal script As String)
        ' Answering accepts a file dialog with its own button, so the path is preset here as the
        ' dialog's FileName.
        g.Garmezo_fo_avs.FileName = script
        Answering(AddressOf g.garmezo_avs_p.PerformClick, DialogResult.OK)
    End Sub

    ' A window with the example script, the output, the mode, 100 MB of audio and the final size.
    Friend Shared Function Ready(ByVal mode As String, ByVal final As String, ByVal mp4 As String) As garmezo
        Dim g As garmezo = Opened()
        Choose(g, Avs)
        g.Garmezo_fs_mp4.FileName = mp4
        ' The save dialog gets its path the same way the script did in Choose.
        Answering(AddressOf g.garmezo_mp4_p.PerformClick, DialogResult.OK)
        ' Mode must be one of the list's items, such as "2 PASS" or "VBR".
        g.garmezo_encoding.SelectedItem = mode
        g.garmezo_audiof.Text = "100"
        g.garmezo_f.Text = final
        Return g
    End Function

    <Fact>
    Public Sub Start_OpensWithDefaults()
        ' OnCreateMainForm is expected to make the default garmezo instance the main form.
        Using g As Form = CreatedMainForm(New Red264.My.MyApplication())
            Assert.Same(Red264.My.MyProject.Forms.garmezo, g)
            g.Show()
            With Red264.My.MyProject.Forms.garmezo
                Assert.Equal("Full", .garmezo_quality.Text)
                Assert.Equal("2 PASS", .garmezo_encoding.Text)
                Assert.Equal("Désactivé", .garmezo_anim.Text)
                ' Both sizes stay read-only until a script is chosen, as the next test shows them
                ' unlocked.
                Assert.True(.garmezo_f.ReadOnly)
                Assert.True(.garmezo_audiof.ReadOnly)
                Assert.False(.garmezo_stop.Enabled)
                Assert.StartsWith("Mémoire libre: ", .garmezo_mem.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub ChooseAvs_TakesD2vFromScriptAndUnlocksSizes()
        Using g As garmezo = Opened()
            Choose(g, Avs)
            Assert.Equal(Avs, g.garmezo_avs_t.Text)
            ' Taken from the script's text as written, so it stays relative.
            Assert.Equal("example/film.d2v", g.garmezo_d2v_t.Text)
            ' The suggested output is the script's own path with its extension changed to .mp4.
            Assert.Equal(Path.ChangeExtension(Avs, ".mp4"), g.Garmezo_fs_mp4.FileName)
            Assert.False(g.garmezo_f.ReadOnly)
            Assert.False(g.garmezo_audiof.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseAvs_WithMissingSourceEndsTheProgram()
        ' The child prints "not ended" only when Main returns, so its absence means the missing
        ' source made the program run End.
        Assert.DoesNotContain("not ended", RunChild("nosource"))
    End Sub

    <Fact>
    Public Sub ChooseMp4_ShowsPathAndCancelClearsIt()
        Using g As garmezo = Opened()
            g.Garmezo_fs_mp4.FileName = "/tmp/film.mp4"
            Answering(AddressOf g.garmezo_mp4_p.PerformClick, DialogResult.OK)
            Assert.Equal("/tmp/film.mp4", g.garmezo_mp4_t.Text)
            Answering(AddressOf g.garmezo_mp4_p.PerformClick, DialogResult.Cancel)
            ' Cancelling the save dialog clears a path chosen earlier.
            Assert.Equal("", g.garmezo_mp4_t.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeD2v_RefusedWithoutAvs()
        Using g As garmezo = Opened()
            ' The first modal dialog is answered Cancel; the second, a message box whose text is
            ' checked, is answered OK.
            Dim seen As List(Of String) = Answering(AddressOf g.garmezo_d2v_p.PerformClick, DialogResult.Cancel, DialogResult.OK)
            Assert.Equal("Désolé mais le fichier AVS n'est pas sélectionné !", seen(1))
            Assert.Equal("", g.garmezo_d2v_t.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Sizes_GiveVideoSizeAndBitrate()
        Using g As garmezo = Opened()
            Choose(g, Avs)
            g.garmezo_audiof.Text = "100"
            ' Video size is final minus audio: 700 - 100 = 600. The 700 final size is the same one
            ' the stop scenario sets, whose 1398 kbit/s it also relies on.
            Assert.Equal("600", g.garmezo_vidsf.Text)
            Assert.Equal("1398", g.garmezo_bitf.Text)
            Dim seen As List(Of String) = Answering(Sub() g.garmezo_f.Text = "7x0", DialogResult.OK)
            Assert.Equal({"Uniquement des chiffres sont autorisés"}, seen)
            Assert.Equal("701", g.garmezo_f.Text)
            ' After the refusal the final field holds 701, and video follows as 701 - 100 = 601.
            Assert.Equal("601", g.garmezo_vidsf.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Encode_RefusedWhileSomethingIsMissing()
        Using g As garmezo = Opened()
            ' The checks come in order (script, audio size, output), and each click shows only the
            ' first one that fails.
            Assert.Equal({"Vous devez fournir un fichier AVS pour continuer."}, Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.OK))
            Choose(g, Avs)
            Assert.Equal({"Poids Audio Incorrect."}, Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.OK))
            g.garmezo_audiof.Text = "100"
            Assert.Equal({"Vous devez fournir un fichier de Sortie pour continuer."}, Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.OK))
            ' No encode started, so Stop stays disabled.
            Assert.False(g.garmezo_stop.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("2 PASS", "2pass")>
    <InlineData("VBR", "vbr")>
    Public Sub Encode_RunsTheEncoderThenEnds(ByVal mode As String, ByVal rcmode As String)
        Dim mp4 As String = Path.Combine(TempFolder(), "film.mp4")
        ' A DVD-sized output: its video size in bytes is beyond what the progress bar can hold.
        Dim output As String = RunChild("encode", mode, "4700", mp4)
        ' The rate-control name passed to the encoder follows the chosen mode.
        Assert.Contains("Rate control: " & rcmode, output)
        ' Final 4700 minus audio 100 leaves 4600 of video; 4600 / 600 × 1398 kbit/s ≈ 10718
        ' kbit/s.
        Assert.Contains("Bitrate: 10718000", output)
        ' The child echoes each message-box text and each status change, so both end-of-encode
        ' messages appear here; the second is answered No.
        Assert.Contains(" Encodage terminé ! ", output)
        Assert.Contains(" Executer le fichier maintenant ? ", output)
        Assert.DoesNotContain("not ended", output)
        ' The expected length is three seconds at that bitrate: 10718000 \ 8 × 3 = 4,019,250
        ' bytes.
        Assert.Equal((10718000 \ 8) * 3, New FileInfo(mp4).Length)
    End Sub

    <Fact>
    Public Sub Encode_TinyOutputFails()
        Dim mp4 As String = Path.Combine(TempFolder(), "film.mp4")
        Using g As garmezo = Ready("VBR", "101", mp4)
            ' Final 101 minus audio 100 leaves 1 MB of video, which gives a bitrate of 2.
            Assert.Equal("2", g.garmezo_bitf.Text)
            Assert.Equal({"Encodage échoué !"}, Answering(AddressOf g.garmezo_enc.PerformClick, DialogResult.OK))
            ' After the failure the buttons return to their idle state.
            Assert.True(g.garmezo_enc.Enabled)
            Assert.False(g.garmezo_stop.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Stop_AsksThenEndsTheEncoderAndTheProgram()
        Dim mp4 As String = Path.Combine(TempFolder(), "film.mp4")
        ' The child clicks Stop once the output file exists and answers the confirmation Yes.
        Dim output As String = RunChild("stop", "2 PASS", "700", mp4)
        Assert.Contains("Êtes-vous sûr ?", output)
        ' Neither the finished message nor the failed message was shown.
        Assert.DoesNotContain("Encodage", output)
        Assert.DoesNotContain("not ended", output)
        ' Left alone, the encoder would go on to write 524,250 bytes within three seconds.
        Threading.Thread.Sleep(3500)
        ' Below 1398000 \ 8 × 3 = 524,250 bytes, so the encoder was ended early.
        Assert.True(New FileInfo(mp4).Length < (1398000 \ 8) * 3)
    End Sub

    <Fact>
    Public Sub FreeMemoryRefreshesAndClosingEndsTheEncoder()
        Using g As garmezo = Opened()
            ' Cleared first, so the check proves that the timer tick rewrote it.
            g.garmezo_mem.Text = ""
            Tick(g.garmezo_ressource)
            Assert.StartsWith("Mémoire libre: ", g.garmezo_mem.Text)
            ' Started directly, outside the form; closing the form is expected to find it and end
            ' it.
            Dim info As New ProcessStartInfo("encavc.exe", "-i """ & Avs & """ -o " & Path.Combine(TempFolder(), "film.mp4") & " -rcmode 2pass -br 8000")
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            Using encoder As Process = Process.Start(info)
                g.Close()
                ' Left alone, it runs for five seconds.
                Assert.True(encoder.WaitForExit(2000))
            End Using
        End Using
    End Sub
End Class
