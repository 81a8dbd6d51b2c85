Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Blend6 As Blend = New Blend()
        Dim Blend7 As Blend = New Blend()
        Dim Blend8 As Blend = New Blend()
        Dim Blend9 As Blend = New Blend()
        Dim Blend10 As Blend = New Blend()
        Dim Blend11 As Blend = New Blend()
        Dim Blend12 As Blend = New Blend()
        Dim Blend13 As Blend = New Blend()
        Dim Blend14 As Blend = New Blend()
        Dim Blend15 As Blend = New Blend()
        Dim Blend16 As Blend = New Blend()
        Dim Blend17 As Blend = New Blend()
        Dim Blend18 As Blend = New Blend()
        Dim Blend19 As Blend = New Blend()
        Dim Blend20 As Blend = New Blend()
        Dim Blend21 As Blend = New Blend()
        Dim Blend22 As Blend = New Blend()
        Dim Blend23 As Blend = New Blend()
        Dim Blend24 As Blend = New Blend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CuteButton12 = New CuteButton()
        Me.CuteButton11 = New CuteButton()
        Me.CuteButton10 = New CuteButton()
        Me.CuteButton9 = New CuteButton()
        Me.CuteButton8 = New CuteButton()
        Me.CuteButton7 = New CuteButton()
        Me.CuteButton6 = New CuteButton()
        Me.CuteButton5 = New CuteButton()
        Me.CuteButton4 = New CuteButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CuteGroupBox2 = New CuteButton()
        Me.CuteGroupBox1 = New CuteButton()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.CuteImageButton1 = New CuteButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CuteGroupBox4 = New CuteButton()
        Me.CuteGroupBox5 = New CuteButton()
        Me.CuteGroupBox6 = New CuteButton()
        Me.CuteGroupBox3 = New CuteButton()
        Me.CuteGroupBox7 = New CuteButton()
        Me.CuteGroupBox8 = New CuteButton()
        Me.CuteGroupBox9 = New CuteButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CuteButton12
        '
        Me.CuteButton12.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton12.Bend = 1.0!
        Me.CuteButton12.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton12.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton12.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton12.ForeColor = System.Drawing.Color.MediumBlue
        Blend6.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Navy}
        Blend6.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton12.ColorFill = Blend6
        Me.CuteButton12.ShadowDepth = 10
        Me.CuteButton12.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteButton12.Location = New System.Drawing.Point(633, 191)
        Me.CuteButton12.Glow = False
        Me.CuteButton12.Name = "CuteButton12"
        Me.CuteButton12.Rounding = 25
        Me.CuteButton12.Size = New System.Drawing.Size(90, 76)
        Me.CuteButton12.TabIndex = 66
        Me.CuteButton12.Text = "   More Options"
        Me.CuteButton12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton11
        '
        Me.CuteButton11.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton11.Bend = 1.0!
        Me.CuteButton11.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton11.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton11.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.CuteButton11.ForeColor = System.Drawing.Color.MediumBlue
        Blend7.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend7.Positions = New Single() {0.0!, 0.5030864!, 1.0!}
        Me.CuteButton11.ColorFill = Blend7
        Me.CuteButton11.ShadowDepth = 8
        Me.CuteButton11.ShadowColor = System.Drawing.Color.White
        Me.CuteButton11.Location = New System.Drawing.Point(872, 0)
        Me.CuteButton11.Glow = False
        Me.CuteButton11.Name = "CuteButton11"
        Me.CuteButton11.Rounding = 25
        Me.CuteButton11.Size = New System.Drawing.Size(43, 21)
        Me.CuteButton11.TabIndex = 64
        Me.CuteButton11.Text = "Close"
        Me.CuteButton11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton10
        '
        Me.CuteButton10.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton10.Bend = 1.0!
        Me.CuteButton10.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton10.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton10.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton10.ForeColor = System.Drawing.Color.MediumBlue
        Blend8.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Navy}
        Blend8.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton10.ColorFill = Blend8
        Me.CuteButton10.ShadowDepth = 10
        Me.CuteButton10.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteButton10.Location = New System.Drawing.Point(3, 185)
        Me.CuteButton10.Glow = False
        Me.CuteButton10.Name = "CuteButton10"
        Me.CuteButton10.Rounding = 25
        Me.CuteButton10.Size = New System.Drawing.Size(105, 90)
        Me.CuteButton10.TabIndex = 63
        Me.CuteButton10.Text = "  Keyboard"
        Me.CuteButton10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton9
        '
        Me.CuteButton9.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton9.Bend = 1.0!
        Me.CuteButton9.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton9.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton9.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton9.ForeColor = System.Drawing.Color.MediumBlue
        Blend9.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Navy}
        Blend9.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton9.ColorFill = Blend9
        Me.CuteButton9.ShadowDepth = 10
        Me.CuteButton9.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteButton9.Location = New System.Drawing.Point(3, 89)
        Me.CuteButton9.Glow = False
        Me.CuteButton9.Name = "CuteButton9"
        Me.CuteButton9.Rounding = 25
        Me.CuteButton9.Size = New System.Drawing.Size(105, 90)
        Me.CuteButton9.TabIndex = 62
        Me.CuteButton9.Text = "  Mice"
        Me.CuteButton9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton8
        '
        Me.CuteButton8.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton8.Bend = 1.0!
        Me.CuteButton8.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton8.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton8.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton8.ForeColor = System.Drawing.Color.MediumBlue
        Blend10.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend10.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteButton8.ColorFill = Blend10
        Me.CuteButton8.ShadowDepth = 10
        Me.CuteButton8.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteButton8.Location = New System.Drawing.Point(594, 68)
        Me.CuteButton8.Glow = False
        Me.CuteButton8.Name = "CuteButton8"
        Me.CuteButton8.Rounding = 25
        Me.CuteButton8.Size = New System.Drawing.Size(320, 113)
        Me.CuteButton8.TabIndex = 58
        Me.CuteButton8.Text = " Contact Support"
        Me.CuteButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton7
        '
        Me.CuteButton7.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton7.ShowBorder = True
        Me.CuteButton7.BorderColor = System.Drawing.Color.White
        Me.CuteButton7.Bend = 1.0!
        Me.CuteButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CuteButton7.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton7.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton7.Font = New System.Drawing.Font("Arial Narrow", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton7.ForeColor = System.Drawing.Color.MediumBlue
        Blend11.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend11.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton7.ColorFill = Blend11
        Me.CuteButton7.ShadowDepth = 12
        Me.CuteButton7.ShadowColor = System.Drawing.Color.White
        Me.CuteButton7.Location = New System.Drawing.Point(592, 447)
        Me.CuteButton7.Glow = True
        Me.CuteButton7.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CuteButton7.Name = "CuteButton7"
        Me.CuteButton7.Rounding = 25
        Me.CuteButton7.Size = New System.Drawing.Size(311, 40)
        Me.CuteButton7.TabIndex = 54
        Me.CuteButton7.Text = "    Full Customizer Options"
        Me.CuteButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton6
        '
        Me.CuteButton6.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton6.ShowBorder = True
        Me.CuteButton6.BorderColor = System.Drawing.Color.White
        Me.CuteButton6.Bend = 1.0!
        Me.CuteButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CuteButton6.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton6.Font = New System.Drawing.Font("Arial Narrow", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton6.ForeColor = System.Drawing.Color.MediumBlue
        Blend12.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend12.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton6.ColorFill = Blend12
        Me.CuteButton6.ShadowDepth = 12
        Me.CuteButton6.ShadowColor = System.Drawing.Color.White
        Me.CuteButton6.Location = New System.Drawing.Point(593, 393)
        Me.CuteButton6.Glow = True
        Me.CuteButton6.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CuteButton6.Name = "CuteButton6"
        Me.CuteButton6.Rounding = 25
        Me.CuteButton6.Size = New System.Drawing.Size(310, 40)
        Me.CuteButton6.TabIndex = 53
        Me.CuteButton6.Text = "     Uninstall Program"
        Me.CuteButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton5
        '
        Me.CuteButton5.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton5.Bend = 1.0!
        Me.CuteButton5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CuteButton5.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton5.Font = New System.Drawing.Font("Arial Narrow", 32.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton5.ForeColor = System.Drawing.Color.MediumBlue
        Blend13.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend13.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton5.ColorFill = Blend13
        Me.CuteButton5.ShadowDepth = 18
        Me.CuteButton5.ShadowColor = System.Drawing.Color.White
        Me.CuteButton5.Location = New System.Drawing.Point(0, 0)
        Me.CuteButton5.Glow = False
        Me.CuteButton5.Name = "CuteButton5"
        Me.CuteButton5.Rounding = 25
        Me.CuteButton5.Size = New System.Drawing.Size(915, 65)
        Me.CuteButton5.TabIndex = 52
        Me.CuteButton5.Text = "My GALDAVO CharmBar Customizer"
        Me.CuteButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton4
        '
        Me.CuteButton4.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton4.ShowBorder = True
        Me.CuteButton4.BorderColor = System.Drawing.Color.White
        Me.CuteButton4.Bend = 1.0!
        Me.CuteButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CuteButton4.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteButton4.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton4.ForeColor = System.Drawing.Color.MediumBlue
        Blend14.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend14.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteButton4.ColorFill = Blend14
        Me.CuteButton4.ShadowDepth = 10
        Me.CuteButton4.ShadowColor = System.Drawing.Color.White
        Me.CuteButton4.Location = New System.Drawing.Point(787, 273)
        Me.CuteButton4.Glow = True
        Me.CuteButton4.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CuteButton4.Name = "CuteButton4"
        Me.CuteButton4.Rounding = 25
        Me.CuteButton4.Size = New System.Drawing.Size(90, 90)
        Me.CuteButton4.TabIndex = 68
        Me.CuteButton4.Text = "Cancel"
        Me.CuteButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.Font = New System.Drawing.Font("Arial Narrow", 12.25!, System.Drawing.FontStyle.Italic)
        Me.ListView1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(1, 502)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(913, 128)
        Me.ListView1.TabIndex = 78
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 345
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Hit Area"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Exe File"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Icon"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Argument"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Command"
        Me.ColumnHeader6.Width = 0
        '
        'CuteGroupBox2
        '
        Me.CuteGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox2.Bend = 1.0!
        Me.CuteGroupBox2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox2.ForeColor = System.Drawing.Color.Black
        Blend15.Colors = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        Blend15.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteGroupBox2.ColorFill = Blend15
        Me.CuteGroupBox2.ShadowDepth = 10
        Me.CuteGroupBox2.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox2.Location = New System.Drawing.Point(756, 638)
        Me.CuteGroupBox2.Glow = False
        Me.CuteGroupBox2.Name = "CuteGroupBox2"
        Me.CuteGroupBox2.Rounding = 25
        Me.CuteGroupBox2.Size = New System.Drawing.Size(74, 42)
        Me.CuteGroupBox2.TabIndex = 83
        Me.CuteGroupBox2.Text = "IconSize"
        Me.CuteGroupBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteGroupBox1
        '
        Me.CuteGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox1.Bend = 1.0!
        Me.CuteGroupBox1.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox1.ForeColor = System.Drawing.Color.MediumBlue
        Blend16.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend16.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteGroupBox1.ColorFill = Blend16
        Me.CuteGroupBox1.ShadowDepth = 10
        Me.CuteGroupBox1.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox1.Location = New System.Drawing.Point(446, 638)
        Me.CuteGroupBox1.Glow = False
        Me.CuteGroupBox1.Name = "CuteGroupBox1"
        Me.CuteGroupBox1.Rounding = 25
        Me.CuteGroupBox1.Size = New System.Drawing.Size(215, 42)
        Me.CuteGroupBox1.TabIndex = 81
        Me.CuteGroupBox1.Text = "Icon Zoom:"
        Me.CuteGroupBox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBar1
        '
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Location = New System.Drawing.Point(667, 638)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(83, 45)
        Me.TrackBar1.TabIndex = 82
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'CuteImageButton1
        '
        Me.CuteImageButton1.BackColor = System.Drawing.Color.Transparent
        Me.CuteImageButton1.Bend = 1.0!
        Me.CuteImageButton1.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteImageButton1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteImageButton1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteImageButton1.ForeColor = System.Drawing.Color.MediumBlue
        Blend17.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend17.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteImageButton1.ColorFill = Blend17
        Me.CuteImageButton1.ShadowDepth = 10
        Me.CuteImageButton1.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteImageButton1.Location = New System.Drawing.Point(90, 636)
        Me.CuteImageButton1.Glow = False
        Me.CuteImageButton1.Name = "CuteImageButton1"
        Me.CuteImageButton1.Rounding = 25
        Me.CuteImageButton1.Size = New System.Drawing.Size(210, 47)
        Me.CuteImageButton1.TabIndex = 80
        Me.CuteImageButton1.Text = "CuteImageButton1"
        Me.CuteImageButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'CuteGroupBox4
        '
        Me.CuteGroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox4.Bend = 1.0!
        Me.CuteGroupBox4.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox4.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox4.ForeColor = System.Drawing.Color.MediumBlue
        Blend18.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Navy}
        Blend18.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteGroupBox4.ColorFill = Blend18
        Me.CuteGroupBox4.ShadowDepth = 10
        Me.CuteGroupBox4.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox4.Location = New System.Drawing.Point(3, 284)
        Me.CuteGroupBox4.Glow = False
        Me.CuteGroupBox4.Name = "CuteGroupBox4"
        Me.CuteGroupBox4.Rounding = 25
        Me.CuteGroupBox4.Size = New System.Drawing.Size(105, 90)
        Me.CuteGroupBox4.TabIndex = 85
        Me.CuteGroupBox4.Text = " Game"
        Me.CuteGroupBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteGroupBox5
        '
        Me.CuteGroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox5.ShowBorder = True
        Me.CuteGroupBox5.BorderColor = System.Drawing.Color.White
        Me.CuteGroupBox5.Bend = 1.0!
        Me.CuteGroupBox5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CuteGroupBox5.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox5.ForeColor = System.Drawing.Color.MediumBlue
        Blend19.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))}
        Blend19.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteGroupBox5.ColorFill = Blend19
        Me.CuteGroupBox5.ShadowDepth = 10
        Me.CuteGroupBox5.ShadowColor = System.Drawing.Color.White
        Me.CuteGroupBox5.Location = New System.Drawing.Point(306, 284)
        Me.CuteGroupBox5.Glow = False
        Me.CuteGroupBox5.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CuteGroupBox5.Name = "CuteGroupBox5"
        Me.CuteGroupBox5.Rounding = 25
        Me.CuteGroupBox5.AccentColor = System.Drawing.Color.White
        Me.CuteGroupBox5.Size = New System.Drawing.Size(90, 90)
        Me.CuteGroupBox5.TabIndex = 90
        Me.CuteGroupBox5.Text = "clear"
        Me.CuteGroupBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteGroupBox6
        '
        Me.CuteGroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox6.Bend = 1.0!
        Me.CuteGroupBox6.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox6.ForeColor = System.Drawing.Color.MediumBlue
        Blend20.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Navy}
        Blend20.Positions = New Single() {0.0!, 0.5!, 1.0!}
        Me.CuteGroupBox6.ColorFill = Blend20
        Me.CuteGroupBox6.ShadowDepth = 10
        Me.CuteGroupBox6.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox6.Location = New System.Drawing.Point(787, 191)
        Me.CuteGroupBox6.Glow = False
        Me.CuteGroupBox6.Name = "CuteGroupBox6"
        Me.CuteGroupBox6.Rounding = 25
        Me.CuteGroupBox6.Size = New System.Drawing.Size(90, 76)
        Me.CuteGroupBox6.TabIndex = 91
        Me.CuteGroupBox6.Text = "Themes"
        Me.CuteGroupBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteGroupBox3
        '
        Me.CuteGroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox3.Bend = 1.0!
        Me.CuteGroupBox3.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox3.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox3.ForeColor = System.Drawing.Color.MediumBlue
        Blend21.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend21.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteGroupBox3.ColorFill = Blend21
        Me.CuteGroupBox3.ShadowDepth = 10
        Me.CuteGroupBox3.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox3.Location = New System.Drawing.Point(51, 405)
        Me.CuteGroupBox3.Glow = False
        Me.CuteGroupBox3.Name = "CuteGroupBox3"
        Me.CuteGroupBox3.Rounding = 25
        Me.CuteGroupBox3.Size = New System.Drawing.Size(238, 26)
        Me.CuteGroupBox3.TabIndex = 92
        Me.CuteGroupBox3.Text = "Magnifier (Hide)"
        Me.CuteGroupBox3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CuteGroupBox7
        '
        Me.CuteGroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox7.Bend = 1.0!
        Me.CuteGroupBox7.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox7.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox7.ForeColor = System.Drawing.Color.MediumBlue
        Blend22.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend22.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteGroupBox7.ColorFill = Blend22
        Me.CuteGroupBox7.ShadowDepth = 10
        Me.CuteGroupBox7.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox7.Location = New System.Drawing.Point(329, 405)
        Me.CuteGroupBox7.Glow = False
        Me.CuteGroupBox7.Name = "CuteGroupBox7"
        Me.CuteGroupBox7.Rounding = 25
        Me.CuteGroupBox7.Size = New System.Drawing.Size(237, 26)
        Me.CuteGroupBox7.TabIndex = 93
        Me.CuteGroupBox7.Text = "Keyboard (Hide)"
        Me.CuteGroupBox7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CuteGroupBox8
        '
        Me.CuteGroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox8.Bend = 1.0!
        Me.CuteGroupBox8.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox8.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox8.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox8.ForeColor = System.Drawing.Color.MediumBlue
        Blend23.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend23.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteGroupBox8.ColorFill = Blend23
        Me.CuteGroupBox8.ShadowDepth = 10
        Me.CuteGroupBox8.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox8.Location = New System.Drawing.Point(329, 450)
        Me.CuteGroupBox8.Glow = False
        Me.CuteGroupBox8.Name = "CuteGroupBox8"
        Me.CuteGroupBox8.Rounding = 25
        Me.CuteGroupBox8.Size = New System.Drawing.Size(237, 26)
        Me.CuteGroupBox8.TabIndex = 95
        Me.CuteGroupBox8.Text = "Next Song (Hide)"
        Me.CuteGroupBox8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CuteGroupBox9
        '
        Me.CuteGroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.CuteGroupBox9.Bend = 1.0!
        Me.CuteGroupBox9.BlendType = CuteButton.BlendTypes.Linear
        Me.CuteGroupBox9.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteGroupBox9.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteGroupBox9.ForeColor = System.Drawing.Color.MediumBlue
        Blend24.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))}
        Blend24.Positions = New Single() {0.0!, 0.4969136!, 1.0!}
        Me.CuteGroupBox9.ColorFill = Blend24
        Me.CuteGroupBox9.ShadowDepth = 10
        Me.CuteGroupBox9.ShadowColor = System.Drawing.Color.WhiteSmoke
        Me.CuteGroupBox9.Location = New System.Drawing.Point(51, 453)
        Me.CuteGroupBox9.Glow = False
        Me.CuteGroupBox9.Name = "CuteGroupBox9"
        Me.CuteGroupBox9.Rounding = 25
        Me.CuteGroupBox9.Size = New System.Drawing.Size(238, 26)
        Me.CuteGroupBox9.TabIndex = 94
        Me.CuteGroupBox9.Text = "Volume Increase (Hide)"
        Me.CuteGroupBox9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(30, 414)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 96
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(308, 414)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 97
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(30, 462)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 98
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Location = New System.Drawing.Point(308, 459)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 99
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox19.Location = New System.Drawing.Point(498, 284)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox19.TabIndex = 89
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox18.Location = New System.Drawing.Point(402, 284)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox18.TabIndex = 88
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox17.Location = New System.Drawing.Point(210, 284)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox17.TabIndex = 87
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox16.Location = New System.Drawing.Point(114, 284)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox16.TabIndex = 86
        Me.PictureBox16.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Green
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(323, 636)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 79
        Me.PictureBox2.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox15.Location = New System.Drawing.Point(498, 185)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox15.TabIndex = 77
        Me.PictureBox15.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox8.Location = New System.Drawing.Point(402, 185)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 76
        Me.PictureBox8.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox14.Location = New System.Drawing.Point(210, 185)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox14.TabIndex = 75
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox13.Location = New System.Drawing.Point(114, 185)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox13.TabIndex = 74
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox12.Location = New System.Drawing.Point(114, 89)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox12.TabIndex = 73
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox11.Location = New System.Drawing.Point(210, 89)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox11.TabIndex = 72
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(402, 89)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox10.TabIndex = 71
        Me.PictureBox10.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox7.Location = New System.Drawing.Point(498, 89)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 70
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox6.Location = New System.Drawing.Point(633, 273)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 65
        Me.PictureBox6.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(306, 89)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(306, 185)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 24
        Me.PictureBox3.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(915, 692)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CuteGroupBox8)
        Me.Controls.Add(Me.CuteGroupBox9)
        Me.Controls.Add(Me.CuteGroupBox7)
        Me.Controls.Add(Me.CuteGroupBox3)
        Me.Controls.Add(Me.CuteGroupBox6)
        Me.Controls.Add(Me.CuteGroupBox5)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.CuteGroupBox4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CuteGroupBox2)
        Me.Controls.Add(Me.CuteGroupBox1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.CuteImageButton1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.CuteButton4)
        Me.Controls.Add(Me.CuteButton12)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.CuteButton11)
        Me.Controls.Add(Me.CuteButton10)
        Me.Controls.Add(Me.CuteButton9)
        Me.Controls.Add(Me.CuteButton8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CuteButton7)
        Me.Controls.Add(Me.CuteButton6)
        Me.Controls.Add(Me.CuteButton5)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My GALDAVO CharmBar Customizer"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
