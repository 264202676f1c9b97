' Shows the guide text of the password list whose ID is in the session. On first load it checks
' session status, adds styling, then looks the list up. A missing list redirects to the
' record-not-found page. Otherwise the list name is HTML-encoded into the title and the guide HTML
' is sanitized before going into the editor.
Imports System.Web
Imports Passwordstate

Partial Public Class passwords_shared_viewguide
    Inherits System.Web.UI.Page

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return DirectCast(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return DirectCast(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

    Protected Sub Page_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Load
        ' Runs only on the first request, so postbacks keep the content already set.
        If Not Page.IsPostBack Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine + Common.ReturnCSSStyling()

            PopulateFields()
        End If
    End Sub

    Sub PopulateFields()
        ' The ID is wrapped in a one-element array because the lookup takes several IDs.
        Dim _PasswordListIDs As String() = {CStr(Session("PasswordListID"))}
        Dim _PasswordLists As DataTable = PasswordList.QueryPasswordLists(_PasswordListIDs)

        If _PasswordLists.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " + Page.Request.Url.AbsolutePath + ", Method = " + _
                System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Passing False lets the page finish rather than end the response, so Dispose below
            ' still runs.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            For Each _PasswordList As DataRow In _PasswordLists.Rows
                ' If several rows return, the last row's values are the ones shown.
                TitleLabel.Text = HttpUtility.HtmlEncode(_PasswordList("PasswordList").ToString()) + " Guide"

                If _PasswordList("Guide").ToString() <> "" Then
                    Dim sanitizer As New Ganss.XSS.HtmlSanitizer
                    RadEditor1.Content = sanitizer.Sanitize(_PasswordList("Guide").ToString())
                Else
                    RadEditor1.Content = "No Guide has been specified for this Password List."
                End If
            Next
        End If

        _PasswordLists.Dispose()
    End Sub

End Class
