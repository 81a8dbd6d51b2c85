Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Threading
Imports System.Diagnostics

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private btu As String
    Private btv As String
    Private btw As String
    Private btx As String

    Private Sub btn_FinalInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form stays disabled until the last line, which blocks a second click while the
        ' install is running.
        Me.Enabled = False
        My.Forms.FormProgress.Show()
        My.Forms.FormProgress.BringToFront()
        My.Forms.FormProgress.ProgressBar1.Visible = True
        My.Forms.FormProgress.ProgressBar1.Value = 0
        ' A maximum of 4 matches the four increments below, so the bar ends exactly full. A fifth
        ' increment would throw.
        My.Forms.FormProgress.ProgressBar1.Maximum = 4
        Application.DoEvents()
        My.Forms.FormProgress.ProgressBar1.Value += 1
        Application.DoEvents()

        Dim shellProcesses As Process() = Process.GetProcessesByName(EncodedText.Decode(-1874828748))
        For Each shellProcess As Process In shellProcesses
            NativeMethods.TerminateProcess(shellProcess.Handle, 1UI)
            ' DoEvents keeps the progress window painting during this wait. No file is touched
            ' until every matched process has exited.
            Do While Not shellProcess.HasExited
                Application.DoEvents()
            Loop
        Next

        ' btw and btx go through the same branch: ReplaceFile when the suffixed file exists,
        ' otherwise CopyFile with overwrite.
        If File.Exists(btw & EncodedText.Decode(-1874828765)) Then
            FileHelper.ReplaceFile(btw, btw & EncodedText.Decode(-1874828765), btv, EncodedText.Decode(-1874828754))
        Else
            FileHelper.CopyFile(btu & EncodedText.Decode(-1874828725), EncodedText.Decode(-1874828381) & btw, True)
        End If

        If File.Exists(btx & EncodedText.Decode(-1874828765)) Then
            FileHelper.ReplaceFile(btx, btx & EncodedText.Decode(-1874828765), btv, EncodedText.Decode(-1874828754))
        Else
            FileHelper.CopyFile(btu & EncodedText.Decode(-1874828725), EncodedText.Decode(-1874828381) & btx, True)
        End If

        My.Forms.FormProgress.ProgressBar1.Value += 1
        Application.DoEvents()
        Process.Start(btu & EncodedText.Decode(-1874828396))
        Application.DoEvents()
        FileHelper.DeleteFolder(btv)

        My.Forms.FormProgress.ProgressBar1.Value += 1
        Application.DoEvents()
        Thread.Sleep(500)
        Process.Start(btu & EncodedText.Decode(-1874828408), EncodedText.Decode(-1874828317))

        ' One match is enough to count as running, so the loop exits after the first.
        Dim shellNotRunning As Boolean = True
        Dim runningShells As Process() = Process.GetProcessesByName(EncodedText.Decode(-1874828748))
        For Each runningShell As Process In runningShells
            shellNotRunning = False
            Exit For
        Next
        ' The process is started here only if no instance was found after the 500 ms pause, so a
        ' second copy is not launched.
        If shellNotRunning Then
            Process.Start(btu & EncodedText.Decode(-1874828396))
        End If

        My.Forms.FormProgress.ProgressBar1.Value += 1
        Application.DoEvents()
        My.Forms.FormProgress.FinishedLabel.Visible = True
        My.Forms.FormProgress.ProgressBar1.Visible = False
        FileHelper.DeleteFolder(btv)
        RefreshState()
        Me.Enabled = True
    End Sub

End Class
