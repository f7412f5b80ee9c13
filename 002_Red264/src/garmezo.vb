' Collects an AviSynth script, a source index file, an output MP4 path and target sizes, derives a
' video bitrate from them, then runs an external command-line encoder and tracks its progress. The
' size boxes feed each other: final size minus audio size gives the video size, and each change to
' the video size recomputes the bitrate by rereading the script (frame count) and the D2V file
' (frame rate). Encode validates the inputs, then starts a thread that hands the work straight
' back to the window. That work launches the encoder, reads its console output to tell one pass
' from two, and moves the progress bar by reported percentages or by the growing output file.
' Parse failures in the file readers end the whole application with End, as do Stop and a finished
' encode.
Imports System.Threading
Imports System.IO
Imports System.Diagnostics
Public Class garmezo
    ''' <summary>
    ''' Thread started by Encode; its body is marshalled back onto the window thread, so this thread
    ''' does little more than make the Invoke call.
    ''' </summary>
    Public garmezo_thread As Thread
    ''' <summary>
    ''' Stays 0 until Load has set up the controls, and the size TextChanged handlers do nothing
    ''' while it is 0, so setting up the boxes cannot trigger file reads or bitrate math.
    ''' </summary>
    Public garmezo_load_ok As Long = 0
    Private Sub garmezo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Red264
        garmezo_quality.Text = garmezo_quality.Items(0)
        garmezo_encoding.Text = garmezo_encoding.Items(0)
        garmezo_anim.Text = garmezo_anim.Items(1)
        ' The size boxes stay read-only until an AVS script is picked, because editing them
        ' recalculates the bitrate, and that calculation needs the script.
        garmezo_audiof.ReadOnly = True
        garmezo_f.ReadOnly = True
        garmezo_load_ok = 1
        ' AvailablePhysicalMemory is in bytes and is divided by 10^6, so 4,123,456,789 bytes shows
        ' as 4123 Mo.
        garmezo_mem.Text = "Mémoire libre: " & Int(My.Computer.Info.AvailablePhysicalMemory / 10 ^ 6) & " Mo"
        garmezo_stop.Enabled = False
        Me.Refresh()
    End Sub
    Public Sub garmezo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next
        ' Ends any encoder process still running, by image name, when the window closes; On Error
        ' Resume Next keeps a failed shell call from stopping the close.
        Shell("tskill encavc", AppWinStyle.Hide)
    End Sub
    Private Sub garmezo_avs_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_avs_p.Click
        ' Locks the size boxes again first, so a cancelled pick leaves them locked as they are at
        ' startup.
        garmezo_audiof.ReadOnly = True
        garmezo_f.ReadOnly = True
        ' Each result listed below clears the path and leaves; only OK or Yes falls through and
        ' accepts the file.
        Select Case Garmezo_fo_avs.ShowDialog
            Case Windows.Forms.DialogResult.Cancel
                garmezo_avs_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Abort
                garmezo_avs_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Ignore
                garmezo_avs_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.No
                garmezo_avs_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.None
                garmezo_avs_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Retry
                garmezo_avs_t.Text = ""
                Exit Sub
        End Select
        garmezo_avs_t.Text = Garmezo_fo_avs.FileName
        ' Proposes the output name by swapping ".avs" for ".mp4" in the path; Replace compares
        ' case-sensitively by default, so a path ending in ".AVS" is left unchanged.
        Garmezo_fs_mp4.FileName = Replace(Garmezo_fo_avs.FileName, ".avs", ".mp4")
        garmezo_audiof.ReadOnly = False
        garmezo_f.ReadOnly = False
        ' Mode 2 returns the first quoted path in the script, which becomes the default source
        ' file for the frame-rate read.
        garmezo_d2v_t.Text = garmezo_lecture_avs(2)
    End Sub

    Private Sub garmezo_mp4_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_mp4_p.Click
        Select Case Garmezo_fs_mp4.ShowDialog
            Case Windows.Forms.DialogResult.Cancel
                garmezo_mp4_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Abort
                garmezo_mp4_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Ignore
                garmezo_mp4_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.No
                garmezo_mp4_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.None
                garmezo_mp4_t.Text = ""
                Exit Sub
            Case Windows.Forms.DialogResult.Retry
                garmezo_mp4_t.Text = ""
                Exit Sub
        End Select
        garmezo_mp4_t.Text = Garmezo_fs_mp4.FileName

    End Sub

    ''' <summary>
    ''' Reads the script named in the AVS box and returns one string: with redinfo 1, the value
    ''' after "=" on the script's fifteenth line; otherwise, the first text between double quotes. A
    ''' missing file or any parse error shows a message and ends the application.
    ''' </summary>
    Public Function garmezo_lecture_avs(ByVal redinfo As Long)
        Dim garmezo_avs_cont As String = ""
        Dim garmezo_line_lect As String = ""
        If File.Exists(garmezo_avs_t.Text) = False Then
            MsgBox("Fichier AVS Introuvable.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End If
        Try
            Using rs As New StreamReader(garmezo_avs_t.Text)
                Do
                    garmezo_line_lect = rs.ReadLine
                    ' Each line is trimmed and prefixed with a line break, so the content begins
                    ' with an empty line; the final Nothing read adds one more break.
                    garmezo_avs_cont = garmezo_avs_cont & vbCrLf & Trim(garmezo_line_lect)
                Loop Until garmezo_line_lect Is Nothing
                rs.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fichier AVS Illisible.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End Try

        Try
            If redinfo = 1 Then
                ' Because of the leading break, element 0 is empty and element 15 is the fifteenth
                ' line of the file. A script with fewer lines, or with no "=" on that line, raises
                ' an index error and lands in the Catch below.
                Dim redspl() As String = garmezo_avs_cont.Split(vbCrLf)
                ' Element 1 is the text after the first "=" up to any second one; for example "x =
                ' 90000" yields "90000".
                Dim redspl2() As String = redspl(15).Split("=")
                Return Trim(redspl2(1))
            End If
            ' Récupération video fichier d2v ou VFAPI ou avisynth source.
            Dim redspl1() As String = garmezo_avs_cont.Split(ControlChars.Quote)
            ' Splitting on quotes puts the first quoted string at index 1, so a line such as
            ' X("D:\v.d2v") gives D:\v.d2v. That piece holds no quote, so this second split leaves
            ' it whole. A script with no quote raises an index error and reaches the Catch.
            Dim redspl3() As String = redspl1(1).Split(ControlChars.Quote)
            ' If the quoted path does not exist, the application ends with no message.
            If File.Exists(Trim(redspl3(0))) = False Then
                End
            End If
            Return Trim(redspl3(0))
        Catch ex As Exception
            MsgBox("Fichier AVS Illisible.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End Try
    End Function

    ''' <summary>
    ''' Reads the D2V file named in the D2V box and returns the text after its seventh "=", up to
    ''' the next "L"; this is used as the frame rate in thousandths. A missing or unparsable file
    ''' ends the application.
    ''' </summary>
    Public Function garmezo_lecture_d2v()
        Dim garmezo_d2v_cont As String = ""
        Dim garmezo_line_lect As String = ""
        Dim garmezo_d2v_file As String
        garmezo_d2v_file = garmezo_d2v_t.Text
        If File.Exists(garmezo_d2v_file) = False Then
            MsgBox("Fichier D2V Introuvable.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End If
        Try
            Using rs As New StreamReader(garmezo_d2v_file)
                Do
                    garmezo_line_lect = rs.ReadLine
                    ' Lines are joined with no separator, so line ends play no part in the split
                    ' below.
                    garmezo_d2v_cont = garmezo_d2v_cont & garmezo_line_lect
                Loop Until garmezo_line_lect Is Nothing
                rs.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fichier D2V Illisible.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End Try
        Try
            Dim redspl() As String = garmezo_d2v_cont.Split("=")
            ' Element 7 is the text after the seventh "="; if it is "25000Lx", the result is
            ' "25000". A piece with no "L" is returned whole.
            Dim redspl2() As String = redspl(7).Split("L")
            Return Trim(redspl2(0))
        Catch ex As Exception
            MsgBox("Fichier D2V Illisible.", MsgBoxStyle.Critical, "SelvaZo Creative")
            End
        End Try
    End Function
    ''' <summary>
    ''' Returns the video bitrate in Kb/s, or False when no AVS is chosen. Each call rereads both
    ''' files, so a parse failure in either one ends the application.
    ''' </summary>
    Public Function garmezo_calcul_bitrate()
        Dim garmezo_br As Long = 0
        If garmezo_avs_t.Text = "" Then
            MsgBox("Vous devez fournir un fichier AVS pour continuer.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Return False
        End If
        garmezo_ini.Text = ""
        ' Bits available for the video divided by the ratio of the AVS frame count to the D2V frame
        ' rate, which the D2V gives in thousandths (25000 for 25 fps). Example: 600 MB gives 600 ×
        ' 1,048,576 × 8 = 5,033,164,800 bits; 90000 frames / 25000 = 3.6 gives 1,398,101,333, cut
        ' to 1398 Kb/s, and the encoder later gets 1398 × 1000 = 1,398,000 with -br.
        garmezo_br = (garmezo_vidsf.Text * (1024 ^ 2) * 8) / (garmezo_lecture_avs(1) / garmezo_lecture_d2v)
        Return Int(garmezo_br / (10 ^ 6))
    End Function
    Private Sub garmezo_vidsf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_vidsf.TextChanged
        ' Each change to the video size rereads both files to refresh the bitrate box.
        If garmezo_load_ok = 1 Then garmezo_bitf.Text = garmezo_calcul_bitrate()
    End Sub
    Private Sub garmezo_f_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_f.TextChanged
        If garmezo_load_ok = 1 Then
            Try
                ' The video size is final minus audio, for example 700 − 100 = 600. The result
                ' goes to the video box, whose own handler then recalculates the bitrate.
                Dim redfinal As Long = garmezo_f.Text
                Dim redaudio As Long = garmezo_audiof.Text
                garmezo_vidsf.Text = redfinal - redaudio
            Catch ex As Exception
                MsgBox("Uniquement des chiffres sont autorisés", MsgBoxStyle.Exclamation, "SelvaZo Creative")
                ' Non-numeric text is replaced by 701, which fires this handler again with a valid
                ' value.
                garmezo_f.Text = 701
            End Try
        End If
    End Sub

    Private Sub garmezo_audiof_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_audiof.TextChanged
        If garmezo_load_ok = 1 Then
            Try
                Dim redfinal As Long = garmezo_f.Text
                ' Same subtraction as for the final-size box, so a change to either box updates
                ' the video size.
                Dim redaudio As Long = garmezo_audiof.Text
                garmezo_vidsf.Text = redfinal - redaudio
            Catch ex As Exception
                MsgBox("Uniquement des chiffres sont autorisés", MsgBoxStyle.Exclamation, "SelvaZo Creative")
                ' Resets to 100 and fires this handler again, which recomputes the video size.
                garmezo_audiof.Text = 100
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns True whenever the bitrate calculation does not throw, including when it returns
    ''' False for an empty AVS box; Encode checks that box earlier.
    ''' </summary>
    Public Function garmezo_isok()
        Try
            Dim redbitrate As Long = garmezo_calcul_bitrate()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub garmezo_enc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_enc.Click
        garmezo_ini.Text = ""
        garmezo_poids_mp4.Text = ""
        If garmezo_avs_t.Text = "" Then
            MsgBox("Vous devez fournir un fichier AVS pour continuer.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        ' The text is converted to a number for this comparison, so audio sizes below 1 are
        ' refused.
        If garmezo_audiof.Text < 1 Then
            MsgBox("Poids Audio Incorrect.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        If garmezo_mp4_t.Text = "" Then
            MsgBox("Vous devez fournir un fichier de Sortie pour continuer.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        If garmezo_d2v_t.Text = "" Then
            MsgBox("Vous devez fournir un fichier D2V pour continuer.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        If garmezo_isok() = False Then
            MsgBox("Bitrate Incorrect.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        ' The thread immediately calls Invoke, and the queued body runs only after this handler
        ' returns, so the status text set below appears before the body's own labels.
        garmezo_thread = New Thread(AddressOf garmezo_encoder_run)
        garmezo_thread.IsBackground = True
        garmezo_thread.Start()
        garmezo_stop.Enabled = True
        garmezo_ini.Text = "Initialisation de l'encodage..."
    End Sub
    Private Sub garmezo_encoder_run()
        ' Mono's Windows Forms are not thread-safe, so the body runs on the UI thread; its polling
        ' loops let the window, and Stop, answer in the meantime.
        If Me.InvokeRequired Then Me.Invoke(New MethodInvoker(AddressOf garmezo_encoder_run)) : Exit Sub
        ' Kb/s times 1000 gives the bits-per-second value passed with -br.
        Dim garmezo_encbitrate As Long = garmezo_calcul_bitrate() * 1000
        Dim garmezo_anim_s As String = ""
        Dim garmezo_st As StreamReader
        Dim garmezo_line As String
        Dim garmezo_enco_qual As String = "full"
        Dim garmezo_encmode As String = "2 PASS"
        Dim garmezo_etape_enc As Long = 0
        garmezo_poids_mp4.Text = ""
        ' Any positive Kb/s figure gives at least 1000 here, so this check only trips when the
        ' calculation yields 0 or less, or False.
        If garmezo_encbitrate < 20 Then
            MsgBox("Bitrate Incorrect.", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        ' Items that match no case keep the defaults set above: no cartoon switch, full quality
        ' and two-pass.
        Select Case garmezo_anim.SelectedItem
            Case "Activé"
                garmezo_anim_s = " -cartoon"
            Case "Désactivé"
                garmezo_anim_s = ""
        End Select
        Select Case garmezo_quality.SelectedItem
            Case "Full"
                garmezo_enco_qual = "full"
            Case "Extra"
                garmezo_enco_qual = "extra"
            Case "Best"
                garmezo_enco_qual = "best"
            Case "Good"
                garmezo_enco_qual = "good"
            Case "Normal"
                garmezo_enco_qual = "normal"
        End Select
        Select Case garmezo_encoding.SelectedItem
            Case "2 PASS"
                garmezo_encmode = "2pass"
            Case "VBR"
                garmezo_encmode = "vbr"
            Case "CBR"
                garmezo_encmode = "cbr"
            Case "ABR"
                garmezo_encmode = "abr"
        End Select
        ' Encode stays disabled until one of the end branches or Stop enables it again.
        garmezo_enc.Enabled = False
        Me.Refresh()
        ' Holds up to 101 lines of encoder output from the start of the run; fixed indices are
        ' copied out below.
        Dim redresultat(100) As String
        garmezo_proco.StartInfo.FileName = "encavc.exe"
        garmezo_proco.StartInfo.UseShellExecute = False
        garmezo_proco.StartInfo.CreateNoWindow = True
        garmezo_proco.StartInfo.RedirectStandardOutput = True
        garmezo_proco.StartInfo.RedirectStandardInput = True
        ' With defaults this builds, for example, -i "a.avs" -o "a.mp4" -qual full -rcmode 2pass
        ' -br 1398000 -maxbr 1000000000.
        garmezo_proco.StartInfo.Arguments = "-i " & ControlChars.Quote & garmezo_avs_t.Text & ControlChars.Quote & " -o " & ControlChars.Quote & garmezo_mp4_t.Text & ControlChars.Quote & " -qual " & garmezo_enco_qual & " -rcmode " & garmezo_encmode & " -br " & garmezo_encbitrate & " -maxbr 1000000000" & garmezo_anim_s
        garmezo_proco.Start()
        garmezo_ini.Text = "Récupération des informations..."
        Me.Refresh()
        garmezo_st = garmezo_proco.StandardOutput
        ' Reads output until it finds a line containing "-- Start processing" (in any case). The
        ' text after that line's first "/" is the pass count: "... 1/2" yields 2 and selects
        ' two-pass mode. ReadLine blocks until the encoder writes a line.
        For ii As Long = 0 To 100
            garmezo_line = garmezo_st.ReadLine
            redresultat(ii) = garmezo_line
            If InStr(garmezo_line, "-- Start processing", CompareMethod.Text) Then
                Dim redparts() As String = garmezo_line.Split("/")
                Dim redpasses As String = Trim(redparts(1))
                If redpasses = 2 Then
                    garmezo_ini.Text = "Etape d'encodage 1 / 2..."
                    garmezo_etape_enc = 2
                    Me.Refresh()
                    Exit For
                Else
                    garmezo_ini.Text = "Etape d'encodage 1 / 1..."
                    garmezo_etape_enc = 1
                    Me.Refresh()
                    Exit For
                End If
            End If
        Next
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(13), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(18), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(20), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(21), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(22), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(23), vbTab, ""), vbCr, "") & vbCrLf
        garmezo_getinf.Text = garmezo_getinf.Text & Replace(Replace(redresultat(24), vbTab, ""), vbCr, "") & vbCrLf
        ' One Pass Encoding.
        If garmezo_etape_enc = 1 Then
            ' The one-pass run reads no more output, so the reader is closed before polling
            ' starts.
            garmezo_st.Close()
            garmezo_progress.Minimum = 0
            ' The bar maximum is the target video size in KB. Example: 600 MB gives 614,400.
            garmezo_progress.Maximum = garmezo_vidsf.Text * 1024
            garmezo_progress.Value = 0
            ' Polls until the encoder exits, with DoEvents keeping the window responsive.
            ' Int(3*Rnd()+1) gives 1, 2 or 3, so the file size is checked on about one pass in
            ' three. A 307,200 KB file against a 614,400 maximum fills half the bar; sizes at or
            ' above the maximum leave the bar unchanged.
            Do Until garmezo_proco.HasExited = True
                Application.DoEvents()
                If Int(3 * Rnd() + 1) = 3 Then
                    If (File.Exists(garmezo_mp4_t.Text)) Then
                        Dim redmp4size As Long = FileLen(garmezo_mp4_t.Text)
                        garmezo_poids_mp4.Text = "Poids du fichier MP4 actuel: " & redmp4size & " octects."
                        If redmp4size \ 1024 < garmezo_progress.Maximum Then
                            garmezo_progress.Value = redmp4size \ 1024
                        End If
                        garmezo_progress.Refresh()
                    End If
                End If
            Loop
        Else
            ' Two Pass Encoding.
            garmezo_progress.Minimum = 0
            ' This branch is also taken when the stage is still 0 because no start line appeared
            ' in the first 101 lines.
            garmezo_progress.Maximum = 100
            garmezo_progress.Value = 0
            Do Until garmezo_proco.HasExited = True
                Application.DoEvents()
                ' Each read blocks until the encoder writes. A line containing "completed" carries
                ' the first-pass percentage after its first "*": "x * 57.3% completed" becomes "
                ' 57.3% completed", then " 57", then 57.
                garmezo_line = garmezo_st.ReadLine
                If InStr(garmezo_line, "completed", CompareMethod.Text) <> 0 Then
                    Dim redparts() As String = garmezo_line.Split("*")
                    Dim redpercent_parts() As String = redparts(1).Split(".")
                    Dim redpercent As Long = Trim(redpercent_parts(0))
                    garmezo_progress.Value = redpercent
                    garmezo_progress.Refresh()
                    ' 100 ends the first-pass loop; the second pass is then tracked by output file
                    ' size, as in one-pass mode.
                    If redpercent = 100 Then Exit Do
                End If
            Loop
            garmezo_ini.Text = "Etape d'encodage 2 / 2..."
            garmezo_poids_mp4.Text = ""
            garmezo_progress.Minimum = 0
            ' From here the bar's maximum is the target video size in KB again, as in one-pass
            ' mode.
            garmezo_progress.Maximum = garmezo_vidsf.Text * 1024
            garmezo_progress.Value = 0
            garmezo_st.Close()
            Do Until garmezo_proco.HasExited = True
                Application.DoEvents()
                If Int(3 * Rnd() + 1) = 3 Then
                    If (File.Exists(garmezo_mp4_t.Text)) Then
                        Dim redmp4size As Long = FileLen(garmezo_mp4_t.Text)
                        garmezo_poids_mp4.Text = "Poids du fichier MP4 actuel: " & redmp4size & " octects."
                        If redmp4size \ 1024 < garmezo_progress.Maximum Then
                            garmezo_progress.Value = redmp4size \ 1024
                        End If
                        garmezo_progress.Refresh()
                    End If
                End If
            Loop
        End If
        On Error Resume Next
        ' Or evaluates both sides, so for a missing file FileLen raises an error, and under On
        ' Error Resume Next execution continues into this branch. Files under 1000 bytes also
        ' count as failed.
        If Not File.Exists(garmezo_mp4_t.Text) Or FileLen(garmezo_mp4_t.Text) < 1000 Then
            On Error Resume Next
            garmezo_ini.Text = ""
            garmezo_poids_mp4.Text = ""
            garmezo_st.Close()
            garmezo_enc.Enabled = True
            garmezo_progress.Value = 0
            garmezo_stop.Enabled = False
            MsgBox("Encodage échoué !", MsgBoxStyle.Critical, "SelvaZo Creative")
            garmezo_proco.Close()
            ' Ends any leftover encoder process before the user can start again.
            Shell("tskill encavc", AppWinStyle.Hide)
        Else
            ' Encode
            garmezo_ini.Text = ""
            garmezo_poids_mp4.Text = ""
            garmezo_st.Close()
            garmezo_enc.Enabled = True
            garmezo_progress.Value = 100
            garmezo_stop.Enabled = False
            MsgBox(" Encodage terminé ! ", MsgBoxStyle.Information, "SelvaZo Creative")
            ' Yes starts the MP4 path as a process; afterwards the encoder is killed by name and
            ' End closes the application.
            If MsgBox(" Executer le fichier maintenant ? ", MsgBoxStyle.YesNo, "SelvaZo Creative") = MsgBoxResult.Yes Then
                On Error Resume Next
                Dim redProc_run As New Process
                redProc_run.StartInfo.FileName = garmezo_mp4_t.Text
                redProc_run.StartInfo.WorkingDirectory = Application.StartupPath
                redProc_run.Start()
            End If
            garmezo_progress.Value = 0
            garmezo_proco.Close()
            Shell("tskill encavc", AppWinStyle.Hide)
            End
        End If
    End Sub

    ''' <summary>
    ''' Timer handler that refreshes the free-memory label with the same formula as Load.
    ''' </summary>
    Private Sub garmezo_ressource_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_ressource.Tick
        On Error Resume Next
        garmezo_mem.Text = "Mémoire libre: " & Int(My.Computer.Info.AvailablePhysicalMemory / 10 ^ 6) & " Mo"
        Me.Refresh()
    End Sub

    Private Sub garmezo_d2v_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_d2v_p.Click
        ' The dialog is shown before the AVS check, so when no AVS is chosen the picked file is
        ' discarded.
        Dim redd2v_result As Object = Garmezo_fo_d2v.ShowDialog
        If garmezo_avs_t.Text = "" Then
            MsgBox("Désolé mais le fichier AVS n'est pas sélectionné !", MsgBoxStyle.Exclamation, "SelvaZo Creative")
            Exit Sub
        End If
        ' Each result listed below keeps the previous path; OK or Yes replaces the path read from
        ' the AVS.
        Select Case redd2v_result
            Case Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Windows.Forms.DialogResult.Abort
                Exit Sub
            Case Windows.Forms.DialogResult.Ignore
                Exit Sub
            Case Windows.Forms.DialogResult.No
                Exit Sub
            Case Windows.Forms.DialogResult.None
                Exit Sub
            Case Windows.Forms.DialogResult.Retry
                Exit Sub
        End Select
        garmezo_d2v_t.Text = Garmezo_fo_d2v.FileName
    End Sub

    Private Sub garmezo_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_stop.Click
        ' On Yes, kills the encoder by name, resets the controls, and then End closes the whole
        ' application.
        If MsgBox("Êtes-vous sûr ?", MsgBoxStyle.YesNo, "SelvaZo Creative") = MsgBoxResult.Yes Then
            On Error Resume Next
            Shell("tskill encavc", AppWinStyle.Hide)
            garmezo_ini.Text = ""
            garmezo_enc.Enabled = True
            garmezo_stop.Enabled = False
            garmezo_progress.Value = 0
            End
        End If
    End Sub

End Class
