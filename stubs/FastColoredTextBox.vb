' Stand-in for the FastColoredTextBox editor control library, which no package registry serves:
' a plain multiline text box that carries the properties the designer sets and colours nothing.
Namespace FastColoredTextBoxNS

    Public Enum Language
        XML
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
        End Sub

        Public Property AutoScrollMinSize As Size
        Public Property CommentPrefix As String
        Public Property CurrentLineColor As Color
        Public Property Language As FastColoredTextBoxNS.Language
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property SelectionColor As Color
    End Class
End Namespace
