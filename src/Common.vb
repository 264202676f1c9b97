Imports System.Configuration
Imports System.Web

Namespace Passwordstate
    Public Class Common

        ' A new session means the earlier one expired and the list the opening page put into it is gone.
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            If HttpContext.Current.Session.IsNewSession Then
                HttpContext.Current.Session("FunctionCall") = "Page = " + PagePath
                HttpContext.Current.Response.Redirect("/error/sessiontimeout.aspx")
            End If
        End Sub

        Public Shared Function ReturnCSSStyling() As String
            Dim _CSSStyling As String = ConfigurationManager.AppSettings("CSSStyling")
            If String.IsNullOrEmpty(_CSSStyling) Then Return ""
            Return "<style type=""text/css"">" + _CSSStyling + "</style>"
        End Function

    End Class
End Namespace
