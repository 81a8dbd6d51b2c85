''' <summary>
''' The window border drawn around a control on Windows 10 1703 or later, through the desktop
''' window manager.
''' </summary>
Public Class BorderStyles

    ''' <summary>The frame's width on each side of the client area, in MARGINS order.</summary>
    Public Structure WinBorderStyle
        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer

        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure

    <DllImport("dwmapi.dll")>
    Private Shared Function DwmExtendFrameIntoClientArea(hWnd As IntPtr, ByRef margins As WinBorderStyle) As Integer
    End Function

    ''' <summary>True from Windows 10 build 15063 (the Creators Update, 1703).</summary>
    Public Shared Function IsAtLeastWin10_1703() As Boolean
        Dim version As Version = Environment.OSVersion.Version
        Return version.Major >= 10 AndAlso version.Build >= 15063
    End Function

    Public Shared Sub Win10SetBorderStyle(hWnd As IntPtr, style As WinBorderStyle)
        DwmExtendFrameIntoClientArea(hWnd, style)
    End Sub
End Class
