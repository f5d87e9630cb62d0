' Stand-in for CefSharp (a browser engine, not available here): CefSharp.BrowserSettings, only the setting src sets.
Namespace CefSharp

    ''' <summary>Settings of one browser; kept, not acted on (there is no engine).</summary>
    Public Class BrowserSettings
        Public Property AcceptLanguageList As String = ""
    End Class

End Namespace
