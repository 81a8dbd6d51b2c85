' Prepares the main form on load and restores theme settings on close. Load closes the form early
' if the Windows build is too old or Version.txt is missing; otherwise it restores settings from
' TempFolder, sets the list view border, fits a Windows 10 border around ListView1, fills the list
' and themes the controls.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim debugDirectory As String
    Dim versionFile As String

    ''' <summary>
    ''' Reapplies the border insets on selection change or scroll. For example, with a client width
    ''' of 500 and ListView1.Right at 480, the right inset is 21.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As System.EventArgs) Handles ListView1.ItemSelectionChanged, Me.Scroll
        If BorderStyles.IsAtLeastWin10_1703() Then
            BorderStyles.Win10SetBorderStyle(Me.Handle, New BorderStyles.WinBorderStyle(ListView1.Left + 1, ListView1.Top, Me.ClientRectangle.Width - ListView1.Right + 1, Me.ClientRectangle.Height - ListView1.Bottom + 1))
        End If
    End Sub

    Private Sub Form1_FormClosed(sender As System.Object, e As System.EventArgs) Handles Me.FormClosed
        ' Uses the same TempFolder as the restore in Form1_Load.
        ConfigBackup.RestoreThemeSettings(TempFolder)
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        versionFile = AppPath & "\Version.txt"
        ' This runs before the early exits, so TempFolder exists when FormClosed restores from it,
        ' even after a failed check.
        Directory.CreateDirectory(TempFolder)
        If System.Environment.OSVersion.Version.Build < 8170 Then
            MsgBox("Please install Windows 10 RTM before using this program. " _
        & "Current CHARMBARs are not working on Windows 10 pre-RTM. Once the current tool proves to be stable you will see an upgrade for Windows 10 pre-RTM.", MsgBoxStyle.OkOnly)
            ' Exit Sub skips the rest of setup after Close.
            Me.Close()
            Exit Sub
        ElseIf Not File.Exists(versionFile) Then
            MsgBox("Version.txt is missing. Did you download the entire package including all the DLLs?", MsgBoxStyle.OkOnly)
            Me.Close()
            Exit Sub
        End If

        ' This is reached only after both checks pass.
        ConfigBackup.RestoreThemeSettings(TempFolder)
        ConfigListViewBorder(False)
        If BorderStyles.IsAtLeastWin10_1703() Then
            BorderStyles.Win10SetBorderStyle(Me.Handle, New BorderStyles.WinBorderStyle(ListView1.Left + 1, ListView1.Top, Me.ClientRectangle.Width - ListView1.Right + 1, Me.ClientRectangle.Height - ListView1.Bottom + 1))
        End If
        LoadListView()
        CheckBoxSettings()
        ControlTheme.ChangeThemeLoad(ListView1)
        ControlTheme.ChangeThemeLoad(CheckBox1)
        ControlTheme.ChangeThemeLoad(CheckBox2)
        ControlTheme.ChangeThemeLoad(CheckBox3)
        ControlTheme.ChangeThemeLoad(CheckBox4)
        ControlTheme.ChangeThemeLoad(TrackBar1)
    End Sub
End Class
