' Declares the form's controls and per-instance paths, and gives it the helpers that show stored
' settings. Field initializers run before the constructor calls InitializeComponent, so every path
' below is fixed once, when the form is created, from the temp directory, an environment variable
' and the time of day. LoadListView fills ListView1 from a text file beside the program, and
' CheckBoxSettings copies four registry values into CheckBox1 to CheckBox4; RefreshState runs both
' in that order. ResizeImage is a standalone drawing helper, and CuteButton12 hands control to
' AnimEditor while disabling this form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so one value is seen by every Form1 instance and by code that never creates one; it
    ''' starts as an empty string rather than Nothing.
    ''' </summary>
    Public Shared UIfile As String = String.Empty
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CuteButton11 As CuteButton
    Friend WithEvents CuteButton10 As CuteButton
    Friend WithEvents CuteButton4 As CuteButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CuteButton5 As CuteButton
    Friend WithEvents CuteButton8 As CuteButton
    Friend WithEvents CuteButton6 As CuteButton
    Friend WithEvents CuteButton9 As CuteButton
    Friend WithEvents CuteButton7 As CuteButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CuteButton12 As CuteButton
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents CuteGroupBox1 As CuteButton
    Friend WithEvents CuteGroupBox2 As CuteButton
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents CuteGroupBox3 As CuteButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents CuteGroupBox4 As CuteButton
    Friend WithEvents CuteGroupBox5 As CuteButton
    Friend WithEvents CuteGroupBox6 As CuteButton
    Friend WithEvents CuteGroupBox7 As CuteButton
    Friend WithEvents CuteGroupBox8 As CuteButton
    Friend WithEvents CuteGroupBox9 As CuteButton
    Friend WithEvents CuteImageButton1 As CuteButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Folder holding the running executable, not the current directory; LoadListView reads its
    ''' list file from here, so that file must sit beside the program.
    ''' </summary>
    Private AppPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' The variable is read once, when the form is constructed. If it is unset, the result is
    ''' Nothing, and &amp; treats that as an empty string, so CBconfig2 and CBconfig3 hold only
    ''' their suffixes.
    ''' </summary>
    Private EnvPath As String = Environment.GetEnvironmentVariable(EncodedText.Decode(-1874823776))
    ''' <summary>
    ''' Base for the temporary paths below; the suffix is appended directly, so any path separator
    ''' has to come from the appended string itself.
    ''' </summary>
    Private TempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp & EncodedText.Decode(-1874823763)
    Private CBconfig2 As String = EnvPath & EncodedText.Decode(-1874823777)
    Private CBconfig3 As String = EnvPath & EncodedText.Decode(-1874823667)
    ''' <summary>
    ''' Each of these names is TempFolder, a fixed part, the current time of day with two substrings
    ''' removed, and a fixed ending. Now is read separately in each initializer, so the time parts
    ''' can differ from field to field, and they change from one run to the next.
    ''' </summary>
    Private CBiconlocation As String = TempFolder & EncodedText.Decode(-1874823575) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CharmBarFile As String = TempFolder & EncodedText.Decode(-1874823608) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBbuttonhovericon2 As String = TempFolder & EncodedText.Decode(-1874823236) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBeditbarnormal As String = TempFolder & EncodedText.Decode(-1874823280) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBeditbargreen As String = TempFolder & EncodedText.Decode(-1874823290) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBeditbarorange As String = TempFolder & EncodedText.Decode(-1874823172) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBeditbarpurple As String = TempFolder & EncodedText.Decode(-1874823214) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBeditbarred As String = TempFolder & EncodedText.Decode(-1874823229) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilebaritemnormal As String = TempFolder & EncodedText.Decode(-1874823371) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilebaritemgreen As String = TempFolder & EncodedText.Decode(-1874823385) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilebaritemorange As String = TempFolder & EncodedText.Decode(-1874823399) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilebaritempurple As String = TempFolder & EncodedText.Decode(-1874823413) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilebaritemred As String = TempFolder & EncodedText.Decode(-1874823299) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilehovergreen As String = TempFolder & EncodedText.Decode(-1874823344) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    Private CBprofilehoverorange As String = TempFolder & EncodedText.Decode(-1874823357) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874823587)
    ''' <summary>
    ''' Built the same way as the paths above, but with its own ending string.
    ''' </summary>
    Private TempArchive As String = TempFolder & EncodedText.Decode(-1874827082) & Now.TimeOfDay.ToString.Replace(EncodedText.Decode(-1874823728), String.Empty).Replace(EncodedText.Decode(-1874832924), String.Empty) & EncodedText.Decode(-1874827100)
    Private CBiconID As Integer = 7461
    Private CBbuttonhovericon2ID As Integer = 7361
    ''' <summary>
    ''' DefaultValue1 and DefaultValue3 decode the same argument and so hold equal strings;
    ''' DefaultValue2 and DefaultValue6 do likewise.
    ''' </summary>
    Private DefaultValue1 As String = EncodedText.Decode(-1874827089)
    Private DefaultValue2 As String = EncodedText.Decode(-1874833370)
    Private DefaultValue3 As String = EncodedText.Decode(-1874827089)
    Private DefaultValue4 As String = EncodedText.Decode(-1874827136)
    Private DefaultValue5 As String = EncodedText.Decode(-1874827012)
    Private DefaultValue6 As String = EncodedText.Decode(-1874833370)
    Private DefaultValue7 As String = EncodedText.Decode(-1874827046)
    Private DefaultValue8 As String = EncodedText.Decode(-1874827061)
    Private DefaultValue9 As String = EncodedText.Decode(-1874827231)
    Private OpenDialog As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
    Private ColorPicker As System.Windows.Forms.ColorDialog = New System.Windows.Forms.ColorDialog()

    ''' <summary>
    ''' All field initializers above have already run by the time InitializeComponent creates and
    ''' places the controls.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when no designer component needed it; the Finally block
            ' makes MyBase.Dispose run even if disposing those throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub CuteButton12_Click(sender As Object, e As EventArgs) Handles CuteButton12.Click
        ' Disabling the form stops input here while the editor is open. Show returns at once,
        ' unlike ShowDialog, so this handler finishes immediately and the form stays disabled
        ' until other code enables it.
        Me.Enabled = False
        AnimEditor.Show()
    End Sub

    ''' <summary>Shows a single-line border around ListView1, or none.</summary>
    Friend Sub ConfigListViewBorder(show As Boolean)
        ListView1.BorderStyle = If(show, BorderStyle.FixedSingle, BorderStyle.None)
    End Sub

    ''' <summary>
    ''' Fills ListView1 from CharmBarItems.txt beside the program: one entry a line, its six
    ''' columns (Name, Hit Area, Exe File, Icon, Argument, Command) separated by "|".
    ''' </summary>
    Friend Sub LoadListView()
        ' Clearing first lets RefreshState call this again without doubling the entries.
        ListView1.Items.Clear()
        For Each line As String In File.ReadAllLines(AppPath & "\CharmBarItems.txt")
            ' The first field becomes the item text and the rest become subitems in order, so
            ' "A|B|C" fills only the first three columns, and a blank line still adds one item
            ' with empty text. File.ReadAllLines throws if the file is missing, and nothing here
            ' catches it.
            ListView1.Items.Add(New ListViewItem(line.Split("|"c)))
        Next
    End Sub

    ''' <summary>Shows the four options stored in the registry in CheckBox1 to CheckBox4.</summary>
    Friend Sub CheckBoxSettings()
        ' The array order pairs each box with the option name at the same index, so
        ' ConfigBackup.OptionNames needs at least four entries.
        Dim boxes As CheckBox() = {CheckBox1, CheckBox2, CheckBox3, CheckBox4}
        For i As Integer = 0 To boxes.Length - 1
            ' Registry.GetValue returns the default 0 when the value is absent, and Nothing when
            ' the key itself is absent, which CInt turns into 0. Either way a missing setting
            ' shows as Unchecked; a stored 1 shows Checked and 2 shows Indeterminate.
            boxes(i).CheckState = CType(CInt(Registry.GetValue(ConfigBackup.OptionsKey, ConfigBackup.OptionNames(i), 0)), CheckState)
        Next
    End Sub

    ''' <summary>
    ''' The list is loaded first, then the check boxes. Both re-read their sources, so the form
    ''' shows what is on disk and in the registry at the moment of the call.
    ''' </summary>
    Friend Sub RefreshState()
        LoadListView()
        CheckBoxSettings()
    End Sub

    ''' <summary>
    ''' Draws image on a new width by height bitmap: stretched, or when keepAspect scaled to fit
    ''' and centred.
    ''' </summary>
    Friend Function ResizeImage(image As Image, width As Integer, height As Integer, keepAspect As Boolean) As Image
        Dim area As New Rectangle(0, 0, width, height)
        If keepAspect Then
            ' Taking the smaller ratio makes the whole image fit. A 200 by 100 image into 64 by 64
            ' gives Min(0.32, 0.64) = 0.32, so the drawn size is 64 by 32.
            Dim scale As Double = Math.Min(width / image.Width, height / image.Height)
            area.Size = New Size(CInt(image.Width * scale), CInt(image.Height * scale))
            ' Integer division centres the drawn area. In the example above it lands at (0, 16),
            ' leaving 16-pixel bands above and below that are never drawn on.
            area.Location = New Point((width - area.Width) \ 2, (height - area.Height) \ 2)
        End If
        ' Without keepAspect, area is the whole bitmap, so the image is stretched to width by
        ' height regardless of its proportions.
        Dim resized As New Bitmap(width, height)
        ' The Graphics is disposed at once, but the returned bitmap is new and belongs to the
        ' caller, who must dispose it. The source image is only read, never changed.
        Using canvas As Graphics = Graphics.FromImage(resized)
            canvas.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            canvas.DrawImage(image, area)
        End Using
        Return resized
    End Function

End Class
