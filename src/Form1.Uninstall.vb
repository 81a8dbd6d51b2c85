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

    Private Sub btn_FinalInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CuteButton6.Click
        ' The form stays disabled until the last line, which blocks a second click while the
        ' install is running.
        Me.Enabled = False
        Form7.Show()
        Form7.BringToFront()
        Form7.ProgressBar1.Visible = True
        Form7.ProgressBar1.Value = 0
        ' A maximum of 4 matches the four increments below, so the bar ends exactly full. A fifth
        ' increment would throw.
        Form7.ProgressBar1.Maximum = 4
        Application.DoEvents()
        Form7.ProgressBar1.Value += 1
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

        ' CBconfig2 and CBconfig3 go through the same branch: ReplaceFile when the suffixed file exists,
        ' otherwise CopyFile with overwrite.
        If File.Exists(CBconfig2 & EncodedText.Decode(-1874828765)) Then
            FileHelper.ReplaceFile(CBconfig2, CBconfig2 & EncodedText.Decode(-1874828765), TempFolder, EncodedText.Decode(-1874828754))
        Else
            FileHelper.CopyFile(EnvPath & EncodedText.Decode(-1874828725), EncodedText.Decode(-1874828381) & CBconfig2, True)
        End If

        If File.Exists(CBconfig3 & EncodedText.Decode(-1874828765)) Then
            FileHelper.ReplaceFile(CBconfig3, CBconfig3 & EncodedText.Decode(-1874828765), TempFolder, EncodedText.Decode(-1874828754))
        Else
            FileHelper.CopyFile(EnvPath & EncodedText.Decode(-1874828725), EncodedText.Decode(-1874828381) & CBconfig3, True)
        End If

        Form7.ProgressBar1.Value += 1
        Application.DoEvents()
        Try
            Process.Start(EnvPath & EncodedText.Decode(-1874828396))
            Application.DoEvents()
            FileHelper.DeleteFolder(TempFolder)

            Form7.ProgressBar1.Value += 1
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(EnvPath & EncodedText.Decode(-1874828408), EncodedText.Decode(-1874828317))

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
                Process.Start(EnvPath & EncodedText.Decode(-1874828396))
            End If
        Catch ex As Exception
        End Try

        Form7.ProgressBar1.Value += 1
        Application.DoEvents()
        Form7.Button1.Visible = True
        Form7.ProgressBar1.Visible = False
        FileHelper.DeleteFolder(TempFolder)
        RefreshState()
        Me.Enabled = True
    End Sub

End Class
