' Stand-in for the WebView2 browser control (Microsoft.Web.WebView2.WinForms / .Core), which needs
' Windows and the Edge WebView2 runtime. There is no browser here: the control paints the address
' it was last sent to, and CoreWebView2.Source keeps it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.Core

    Public Class CoreWebView2CreationProperties
    End Class

    Public Class CoreWebView2Environment
        ' The folder of WebView2Loader.dll; no loader is needed here.
        Public Shared Sub SetLoaderDllFolderPath(folderPath As String)
        End Sub
    End Class

    Public Class CoreWebView2
        Private ReadOnly view As Control

        Friend Sub New(view As Control)
            Me.view = view
        End Sub

        Public ReadOnly Property Source As String = "about:blank"

        Public Sub Navigate(uri As String)
            _Source = uri
            view.Invalidate()
        End Sub
    End Class

End Namespace

Namespace Microsoft.Web.WebView2.WinForms

    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Core.CoreWebView2CreationProperties
        Public Property ZoomFactor As Double = 1.0
        Public ReadOnly Property CoreWebView2 As Core.CoreWebView2

        Public Property DefaultBackgroundColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ' Makes the browser ready; CoreWebView2 is set when this returns.
        Public Function EnsureCoreWebView2Async(Optional environment As Core.CoreWebView2Environment = Nothing) As Task
            If _CoreWebView2 Is Nothing Then _CoreWebView2 = New Core.CoreWebView2(Me)
            Invalidate()
            Return Task.CompletedTask
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _CoreWebView2 IsNot Nothing Then
                TextRenderer.DrawText(e.Graphics, _CoreWebView2.Source, Font, New Point(8, 8), ForeColor)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
