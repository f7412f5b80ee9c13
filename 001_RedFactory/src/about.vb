' An about window that scrolls its credit labels and link upward by one pixel per timer tick.
' While it is open, the main form's TopMost flag is cleared, and it is set again when this window
' closes or is clicked.
Imports System.Windows.Forms
Public Class about
   

    Private Sub Loader_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loader.Tick
        ' The link starts at 500, so the timer stops after 401 ticks, when its Top reaches 99.
        ' That takes about 4 seconds at 10 ms.
        redfactofinal.Top = redfactofinal.Top - 1
        thiwebcrea.Top = thiwebcrea.Top - 1
        garmezo.Top = garmezo.Top - 1
        selvazo.Top = selvazo.Top - 1
        jalnerio.Top = jalnerio.Top - 1
        link.Top = link.Top - 1
        If link.Top < 100 Then
            Loader.Enabled = False
        End If

    End Sub

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        redfactory.TopMost = False
        Me.Icon = My.Resources.RedFactory
        redfactofinal.Top = 250
        thiwebcrea.Top = 280
        garmezo.Top = 320
        selvazo.Top = 350
        jalnerio.Top = 380
        link.Top = 500

        ' InStr returns a nonzero position when "Vista" appears, which counts as True. Those
        ' systems get a 20 ms tick, which doubles the scroll time.
        If InStr(My.Computer.Info.OSFullName, "Vista", CompareMethod.Text) Then
            Loader.Interval = 20
        Else : Loader.Interval = 10
        End If

    End Sub

    Public Sub about_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        redfactory.TopMost = True
    End Sub

    Public Sub about_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        redfactory.TopMost = True
        ' TopMost is restored before Dispose, so the main form is topmost again when this window
        ' goes away.
        Me.Dispose()
    End Sub

    Private Sub link_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link.LinkClicked
        On Error Resume Next
        ' The address is handed to cmd's start command with the console hidden. Any failure is
        ' ignored through On Error Resume Next.
        Shell("cmd /C start " & "http://www.selvazo.com/", vbHide)
    End Sub
End Class
