' Shows UI XML in an editable text box and saves edits as new timestamped XML files in a temp
' folder. The text comes from the file Form1.UIfile names, or else from a ResourceEntry made from
' UITEMP2. Saving points Form1.UIfile at the newest file, and CHANGESMADE tracks unsaved edits so
' closing can ask first.
Imports System.IO
Public Class AnimEditor
    Dim CHARMBAR As String = My.Application.Info.DirectoryPath
    Dim WCPDIR As String = My.Application.GetEnvironmentVariable("ProgramFiles")
    Dim PROGDATA As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\MyGALDAVOCharmBarCZ"
    Dim UITEMP2 As String = WCPDIR & "\CharmBarCZ.zip"
    ''' <summary>
    ''' Strips ':' and '.' from the time of day, so 14:03:27.1234567 gives
    ''' CharmBarUI21403271234567.xml.
    ''' </summary>
    Dim NEWUIFILE As String = PROGDATA & "\CharmBarUI2" & Now.TimeOfDay.ToString.Replace(":", "").Replace(".", "") & ".xml"
    Dim CHANGESMADE As Boolean = False

    Private Sub AnimEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Yes falls through and re-enables Form1; No cancels the close and leaves Form1 untouched.
        If CHANGESMADE = True Then
            If MsgBox("NOT SAVED YET! THIS WINDOW UNSAVED CHANGE WILL BE LOST! QUIT AND LOSE CHANGES?", vbYesNo + MsgBoxStyle.Information, "WARNING") = MsgBoxResult.Yes Then
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If
        Form1.Enabled = True
        Form1.Focus()
        Form1.BringToFront()
    End Sub

    Private Sub AnimEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If BorderStyles.IsAtLeastWin10_1703() Then
            BorderStyles.Win10SetBorderStyle(Me.Handle, New BorderStyles.WinBorderStyle(FastColoredTextBox1.Left + 1, FastColoredTextBox1.Top, Me.ClientRectangle.Width - FastColoredTextBox1.Right + 1, Me.ClientRectangle.Height - FastColoredTextBox1.Bottom + 1))
        End If
        ' The folder must exist before any of the writes below.
        Directory.CreateDirectory(PROGDATA)
        If Form1.UIfile <> String.Empty And File.Exists(Form1.UIfile) Then
            FastColoredTextBox1.Text = File.ReadAllText(Form1.UIfile)
            File.WriteAllText(NEWUIFILE, FastColoredTextBox1.Text)
        Else
            Dim GALDAVOSys As New ResourceEntry(New ResourceName("GALDAVO System"), New ResourceName(7001UI), CUShort(1033))
            GALDAVOSys.Make(UITEMP2)
            File.WriteAllBytes(NEWUIFILE, GALDAVOSys.GetBytes)
            FastColoredTextBox1.Text = File.ReadAllText(NEWUIFILE)
        End If
        ' Setting Text above raised TextChanged and set the flag, so it is cleared here to keep a
        ' fresh load from counting as unsaved.
        CHANGESMADE = False
        CuteButton1.Text = "SAVE THIS ANIM"
    End Sub


    Private Sub CuteButton1_Click(sender As Object, e As EventArgs) Handles CuteButton1.Click
        Me.Enabled = False
        ' A new name on each save keeps earlier saved files intact.
        NEWUIFILE = PROGDATA & "\CharmBarUI2" & Now.TimeOfDay.ToString.Replace(":", "").Replace(".", "") & ".xml"
        File.WriteAllText(NEWUIFILE, FastColoredTextBox1.Text)
        Form1.UIfile = NEWUIFILE
        CuteButton1.Text = "SAVED MODIFIED ANIM"
        CHANGESMADE = False
        Me.Enabled = True
    End Sub

    Private Sub FastColoredTextBox1_TextChanged(sender As Object, e As EventArgs) Handles FastColoredTextBox1.TextChanged
        ' Any text change marks the editor unsaved, including assignments made in code.
        CHANGESMADE = True
        CuteButton1.Text = "SAVE THIS ANIM"
    End Sub
End Class
