Imports CefSharp.WinForms

Public Class frmSMSsendResultNew

    Public WithEvents Chrome As ChromiumWebBrowser

    Private _frmCrmMain As frmCrmMain

    Public Sub New(frmCrmMain As frmCrmMain, Optional HttpAddress As String = "")

        InitializeComponent()
        ' Keeps the passed main form for later use once the designer has built the controls.
        _frmCrmMain = frmCrmMain

    End Sub

End Class
