Public Class ControlTheme

    ''' <summary>Gives control the form's dark theme: white text on black.</summary>
    Public Shared Sub ChangeThemeLoad(control As Control)
        control.BackColor = Color.Black
        control.ForeColor = Color.White
    End Sub
End Class
