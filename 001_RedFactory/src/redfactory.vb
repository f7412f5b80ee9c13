Public Class redfactory

    Private Sub redfactory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.RedFactory
    End Sub

    Private Sub red264_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles red264.Click
        ' Red264.exe lies beside RedFactory.exe. The tray watches the name that the started process
        ' reports: under Mono, a managed program is reported by the runtime's name.
        Dim redproc As Process = Process.Start(IO.Path.Combine(IO.Path.GetDirectoryName(Me.GetType().Assembly.Location), "Red264.exe"))
        redicon_show(redproc.ProcessName)
    End Sub

    Private Sub redhide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles redhide.Click
        redicon_show("JUSTHIDE")
    End Sub

    Private Sub redicon_show(ByVal redproc_name As String)
        redicon.garmezo_last_proc = redproc_name
        redicon.Show()
        Me.Hide()
    End Sub

    Private Sub redabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles redabout.Click
        about.Show()
    End Sub
End Class
