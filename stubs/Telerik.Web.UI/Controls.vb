' Stand-in for Telerik UI for ASP.NET AJAX, which no registry here serves: the controls and members
' that viewguide.aspx uses, written from that page alone.
Imports System.Web.UI
Imports System.Web.UI.WebControls

' Renders what it holds (the page's script block).
Public Class RadCodeBlock
    Inherits Control
End Class

Public Class RadScriptManager
    Inherits Control
    Public Property AsyncPostBackTimeout As Integer
End Class

Public Class RadAjaxManager
    Inherits Control
    Public Property AsyncPostBackTimeout As Integer
End Class

Public Class RadAjaxPanel
    Inherits Panel
End Class

' Shows its Content as read-only HTML in a div, as the editor does in Preview mode.
<ParseChildren(True)>
Public Class RadEditor
    Inherits WebControl

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Public Property Content As String
        Get
            Return CStr(ViewState("Content"))
        End Get
        Set(ByVal value As String)
            ViewState("Content") = value
        End Set
    End Property

    Public Property Skin As String
    Public Property EditModes As String
    Public Property EnableResize As Boolean
    Public Property ContentFilters As String

    <PersistenceMode(PersistenceMode.InnerProperty)>
    Public ReadOnly Property Tools As New List(Of EditorToolGroup)

    <PersistenceMode(PersistenceMode.InnerProperty)>
    Public ReadOnly Property CssFiles As New List(Of EditorCssFile)

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        writer.Write(Content)
    End Sub
End Class

Public Class EditorToolGroup
End Class

Public Class EditorCssFile
    Public Property Value As String
End Class
