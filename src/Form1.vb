<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared means one value is seen by every Form1 instance. It starts empty until something
    ''' assigns it.
    ''' </summary>
    Public Shared UIfile As String = String.Empty
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GLabel8 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel7 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel1 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GLabel2 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel5 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel3 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel6 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel4 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GLabel9 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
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
    Friend WithEvents GLabel10 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel11 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents GLabel12 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents GLabel13 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel14 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel15 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel16 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel17 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel18 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents GLabel19 As My_GALDAVO_CharmBar_Customizer.GLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Private AppPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' The variable is read once, when the form is constructed. If it is unset, the result is
    ''' Nothing, and &amp; treats that as an empty string, so EnvFile1 and EnvFile2 hold only
    ''' their suffixes.
    ''' </summary>
    Private EnvPath As String = My.Application.GetEnvironmentVariable(aw.sa(-1874823776))
    ''' <summary>
    ''' Every path below is built from this folder, so it has to be declared before them. Field
    ''' initializers run in declaration order.
    ''' </summary>
    Private TempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp & aw.sa(-1874823763)
    Private EnvFile1 As String = EnvPath & aw.sa(-1874823777)
    Private EnvFile2 As String = EnvPath & aw.sa(-1874823667)
    ''' <summary>
    ''' Each temp path reads Now.TimeOfDay on its own, so the stamps can differ between files
    ''' when the clock ticks during construction. TimeOfDay has no date part, so the same stamp
    ''' can come back on another day.
    ''' </summary>
    Private TempFile1 As String = TempFolder & aw.sa(-1874823575) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile2 As String = TempFolder & aw.sa(-1874823608) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile3 As String = TempFolder & aw.sa(-1874823236) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile4 As String = TempFolder & aw.sa(-1874823280) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile5 As String = TempFolder & aw.sa(-1874823290) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile6 As String = TempFolder & aw.sa(-1874823172) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile7 As String = TempFolder & aw.sa(-1874823214) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile8 As String = TempFolder & aw.sa(-1874823229) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile9 As String = TempFolder & aw.sa(-1874823371) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile10 As String = TempFolder & aw.sa(-1874823385) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile11 As String = TempFolder & aw.sa(-1874823399) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile12 As String = TempFolder & aw.sa(-1874823413) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile13 As String = TempFolder & aw.sa(-1874823299) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile14 As String = TempFolder & aw.sa(-1874823344) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    Private TempFile15 As String = TempFolder & aw.sa(-1874823357) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874823587)
    ''' <summary>
    ''' The archive gets the same time stamp treatment as the temp files but ends with its own
    ''' suffix instead of the one all fifteen temp files share.
    ''' </summary>
    Private TempArchive As String = TempFolder & aw.sa(-1874827082) & Now.TimeOfDay.ToString.Replace(aw.sa(-1874823728), String.Empty).Replace(aw.sa(-1874832924), String.Empty) & aw.sa(-1874827100)
    Private ResourceId1 As Integer = 7461
    Private ResourceId2 As Integer = 7361
    ''' <summary>
    ''' DefaultValue1 and DefaultValue3 use the same key, as do DefaultValue2 and DefaultValue6,
    ''' so each pair holds equal strings.
    ''' </summary>
    Private DefaultValue1 As String = aw.sa(-1874827089)
    Private DefaultValue2 As String = aw.sa(-1874833370)
    Private DefaultValue3 As String = aw.sa(-1874827089)
    Private DefaultValue4 As String = aw.sa(-1874827136)
    Private DefaultValue5 As String = aw.sa(-1874827012)
    Private DefaultValue6 As String = aw.sa(-1874833370)
    Private DefaultValue7 As String = aw.sa(-1874827046)
    Private DefaultValue8 As String = aw.sa(-1874827061)
    Private DefaultValue9 As String = aw.sa(-1874827231)
    ''' <summary>
    ''' These dialogs are plain fields and are not added to components, so the Dispose override
    ''' below does not release them.
    ''' </summary>
    Private OpenDialog As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
    Private ColorPicker As System.Windows.Forms.ColorDialog = New System.Windows.Forms.ColorDialog()

    ''' <summary>
    ''' Field initializers, including every path above, have already run by the time this body
    ''' starts. InitializeComponent must run before any control field is used, because the
    ''' controls are created there.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the
        ' container throws.
        Try
            ' components can be Nothing when the designer created no container, and managed
            ' components are released only on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
