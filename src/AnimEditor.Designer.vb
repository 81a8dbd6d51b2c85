<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnimEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColorsArray1 As Blend = New My_GALDAVO_CharmBar_Customizer.Blend()
        Dim ColorsArray2 As Blend = New My_GALDAVO_CharmBar_Customizer.Blend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnimEditor))
        Me.FastColoredTextBox1 = New My_GALDAVO_CharmBar_Customizer.FastColoredTextBoxNS.FastColoredTextBox()
        Me.CuteButton1 = New My_GALDAVO_CharmBar_Customizer.CuteButton()
        Me.CuteButton2 = New My_GALDAVO_CharmBar_Customizer.CuteButton()
        Me.SuspendLayout()
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.AutoScrollMinSize = New System.Drawing.Size(25, 15)
        Me.FastColoredTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FastColoredTextBox1.CommentPrefix = Nothing
        Me.FastColoredTextBox1.CurrentLineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox1.Language = My_GALDAVO_CharmBar_Customizer.FastColoredTextBoxNS.Language.XML
        Me.FastColoredTextBox1.LeftBracket = Global.Microsoft.VisualBasic.ChrW(60)
        Me.FastColoredTextBox1.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(40)
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(6, 71)
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.RightBracket = Global.Microsoft.VisualBasic.ChrW(62)
        Me.FastColoredTextBox1.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(41)
        Me.FastColoredTextBox1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(772, 432)
        Me.FastColoredTextBox1.TabIndex = 1
        '
        'CuteButton1
        '
        Me.CuteButton1.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton1.ShowBorder = True
        Me.CuteButton1.BorderColor = System.Drawing.Color.White
        Me.CuteButton1.Bend = 1.0!
        Me.CuteButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CuteButton1.BlendType = My_GALDAVO_CharmBar_Customizer.CuteButton.BlendTypes.Linear
        Me.CuteButton1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton1.Font = New System.Drawing.Font("Ubuntu", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton1.ForeColor = System.Drawing.Color.MediumBlue
        ColorsArray1.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))}
        ColorsArray1.Positions = New Single(2) {0!, 0.5!, 1.0!}
        Me.CuteButton1.ColorFill = ColorsArray1
        Me.CuteButton1.ShadowDepth = 12
        Me.CuteButton1.ShadowColor = System.Drawing.Color.White
        Me.CuteButton1.Location = New System.Drawing.Point(248, 509)
        Me.CuteButton1.Glow = True
        Me.CuteButton1.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CuteButton1.Name = "CuteButton1"
        Me.CuteButton1.Rounding = 25
        Me.CuteButton1.Size = New System.Drawing.Size(284, 46)
        Me.CuteButton1.TabIndex = 54
        Me.CuteButton1.Text = "SAVE THIS ANIM"
        Me.CuteButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CuteButton2
        '
        Me.CuteButton2.BackColor = System.Drawing.Color.Transparent
        Me.CuteButton2.Bend = 1.0!
        Me.CuteButton2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CuteButton2.BlendType = My_GALDAVO_CharmBar_Customizer.CuteButton.BlendTypes.Linear
        Me.CuteButton2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.CuteButton2.Font = New System.Drawing.Font("Ubuntu", 32.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuteButton2.ForeColor = System.Drawing.Color.MediumBlue
        ColorsArray2.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))}
        ColorsArray2.Positions = New Single(2) {0!, 0.5!, 1.0!}
        Me.CuteButton2.ColorFill = ColorsArray2
        Me.CuteButton2.ShadowDepth = 18
        Me.CuteButton2.ShadowColor = System.Drawing.Color.White
        Me.CuteButton2.Location = New System.Drawing.Point(0, 0)
        Me.CuteButton2.Glow = False
        Me.CuteButton2.Name = "CuteButton2"
        Me.CuteButton2.Rounding = 25
        Me.CuteButton2.Size = New System.Drawing.Size(784, 68)
        Me.CuteButton2.TabIndex = 58
        Me.CuteButton2.Text = "SAVE ANIM"
        Me.CuteButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnimEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.CuteButton2)
        Me.Controls.Add(Me.FastColoredTextBox1)
        Me.Controls.Add(Me.CuteButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "AnimEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAVE ANIM"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FastColoredTextBox1 As My_GALDAVO_CharmBar_Customizer.FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents CuteButton1 As My_GALDAVO_CharmBar_Customizer.CuteButton
    Friend WithEvents CuteButton2 As My_GALDAVO_CharmBar_Customizer.CuteButton
End Class
