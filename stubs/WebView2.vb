' Stand-in for Microsoft.Web.WebView2.WinForms.WebView2, used where the real control cannot run
' (under Mono its window procedure calls user32). It renders no page: it shows the address it
' was given, and Reload shows it again with the time of the reload.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.WinForms
    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Private _source As Uri

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property DefaultBackgroundColor As Color
        Public Property ZoomFactor As Double

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                Text = "WebView2 stand-in: " & value.ToString()
                Invalidate()
            End Set
        End Property

        Public Sub Reload()
            Text = "WebView2 stand-in: " & _source.ToString() & " (reloaded at " & DateTime.Now.ToLongTimeString() & ")"
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(DefaultBackgroundColor)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
