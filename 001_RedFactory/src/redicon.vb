' Shows a tray icon while a named process runs, then hands control back to the redfactory form.
' Callers set garmezo_last_proc before Load, and each garmezo_last tick scans running process
' names for it. When no match turns up, or the icon is double-clicked, redfactory is shown and
' this form disposed.
Imports System.ComponentModel

Public Class redicon
    Public garmezo_last_proc As String

    Private Sub redicon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        garmezo_last.Enabled = True
        Me.Garmezo_Start_ico.Icon = My.Resources.RedFactory()
        ' JUSTHIDE turns polling off, so only a double-click or Quit ends the wait.
        If garmezo_last_proc = "JUSTHIDE" Then
            garmezo_last.Enabled = False
        End If
    End Sub

    Private Sub Garmezo_logoff_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Garmezo_logoff.Tick
        ' Hides on the first tick and stops the timer, so hiding happens once.
        Me.Hide()
        Me.Garmezo_logoff.Enabled = False
    End Sub

    Private Sub Garmezo_Start_ico_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Garmezo_Start_ico.MouseDoubleClick
        redfactory.Show()
        Me.Dispose()
    End Sub

    Sub redicon_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next
        Me.Garmezo_Start_ico.Visible = False
    End Sub

    Private Sub garmezo_last_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles garmezo_last.Tick
        ' Under Mono a process that ends during the loop throws on ProcessName; the failed test then
        ' counts as found, and the next tick looks again.
        On Error Resume Next
        Dim LastFound As Long
        Dim all_instance As Diagnostics.Process() = Diagnostics.Process.GetProcesses()
        For i As Integer = 0 To UBound(all_instance)
            ' garmezo_last_proc must be set before the first tick; calling ToUpper on Nothing
            ' throws.
            If all_instance(i).ProcessName.ToUpper(New Globalization.CultureInfo("fr-FR", False)) = garmezo_last_proc.ToUpper Then
                LastFound = 1
                Exit For
            End If
        Next i
        If LastFound <> 1 Then
            redfactory.Show()
            Me.Dispose()
        End If
    End Sub

    Private Sub QuitterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem1.Click
        ' End skips the Closing handler, so the icon is hidden here.
        Garmezo_Start_ico.Visible = False
        End
    End Sub

End Class
