Imports CefSharp
Imports CefSharp.WinForms

Public Module CeffectMain
    ''' <summary>
    ''' Browser preparation that frmCrmMain runs before each ChromiumWebBrowser it creates: the
    ''' engine is initialised once per process, later calls find it ready and return.
    ''' </summary>
    Public Class CsChromiumWebBrowser
        Public Shared Sub FileDownload()
            If Cef.IsInitialized Then Exit Sub
            Dim settings As New CefSettings()
            settings.AcceptLanguageList = "ko-KR"
            Cef.Initialize(settings)
        End Sub
    End Class
End Module
