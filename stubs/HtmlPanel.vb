' Stand-in for the HtmlPanel of the HTML renderer library, which no registry here serves.
' It renders no HTML: it keeps BaseStylesheet and paints its Text with the tags left out.
Imports System.Text.RegularExpressions

Namespace HtmlRenderer

    ''' <summary>
    ''' A panel that shows the plain text of its HTML Text.
    ''' </summary>
    Public Class HtmlPanel
        Inherits Panel

        ''' <summary>
        ''' Kept as given; this stand-in applies no styles.
        ''' </summary>
        Public Property BaseStylesheet As String

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Text with each closing block tag turned into a line break and every other tag left out.
        ''' </summary>
        Private Function PlainText() As String
            Dim lines As String = Regex.Replace(If(Text, ""), "</(h\d|p|div|li)>|<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            Return Regex.Replace(lines, "<[^>]*>", "")
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, PlainText, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub
    End Class
End Namespace
