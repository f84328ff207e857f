' Stand-in for the WebView2 control of the Microsoft.Web.WebView2 package, used off Windows where there is
' no Edge WebView2 renderer. It renders no page: it shows the address it is pointed at, and after Reload it
' says that the page was loaded again.
Public Class CoreWebView2CreationProperties
End Class

Public Class WebView2
    Inherits Control
    Implements ISupportInitialize

    Private _source As Uri

    Public Sub New()
        ResizeRedraw = True
    End Sub

    Public Property CreationProperties As CoreWebView2CreationProperties

    Public Property ZoomFactor As Double = 1.0

    Public Property DefaultBackgroundColor As Color
        Get
            Return BackColor
        End Get
        Set(value As Color)
            BackColor = value
        End Set
    End Property

    Public Property Source As Uri
        Get
            Return _source
        End Get
        Set(value As Uri)
            _source = value
            Text = value.ToString()
        End Set
    End Property

    Public Sub Reload()
        Text = "Reloaded " & _source.ToString()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
