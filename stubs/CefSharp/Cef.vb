' Stand-in for CefSharp (a browser engine, not available here): Cef and CefSettings, the engine start-up that src runs once per process.
Namespace CefSharp

    ''' <summary>Engine settings; kept, not acted on (there is no engine).</summary>
    Public Class CefSettings
        Public Property AcceptLanguageList As String = ""
    End Class

    ''' <summary>Engine start-up: there is no engine to start, so Initialize only records that it ran.</summary>
    Public NotInheritable Class Cef
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsInitialized As Boolean
            Get
                Return _initialized
            End Get
        End Property

        Private Shared _initialized As Boolean

        Public Shared Function Initialize(settings As CefSettings) As Boolean
            _initialized = True
            Return True
        End Function
    End Class

End Namespace
