' Stand-in for CefSharp.WinForms.ChromiumWebBrowser (a browser engine, not available here): a plain control that shows, as readable text, the address it was asked to load.
Namespace CefSharp.WinForms

    ''' <summary>
    ''' Plain stand-in for the Chromium browser control. No page is fetched or drawn: the control
    ''' says at its top that it stands in for a browser engine, then shows the address.
    ''' </summary>
    Public Class ChromiumWebBrowser
        Inherits Control

        Private ReadOnly _text As New Label()
        Private ReadOnly _address As String

        Public Sub New(address As String, Optional requestContext As Object = Nothing)
            _address = If(address, "")
            _text.AutoSize = False
            _text.UseMnemonic = False
            _text.Dock = DockStyle.Fill
            _text.Padding = New Padding(12)
            _text.BackColor = Color.White
            _text.ForeColor = Color.Black
            _text.Text = "[웹 브라우저 엔진(CefSharp) 대신 놓인 단순한 대체 컨트롤입니다. 페이지를 열지 않습니다.]" &
                vbCrLf & vbCrLf & "이 자리에 다음 주소의 페이지가 열립니다:" & vbCrLf & _address
            Controls.Add(_text)
        End Sub

        ''' <summary>The address the control was asked to load.</summary>
        Public ReadOnly Property Address As String
            Get
                Return _address
            End Get
        End Property

        Public ReadOnly Property BrowserSettings As New BrowserSettings()
    End Class

End Namespace
