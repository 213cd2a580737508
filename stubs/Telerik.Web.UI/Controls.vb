' Stand-in for the vendor's Telerik.Web.UI library, which no package registry serves. It holds only
' the members the handshake page calls and hands the work on to System.Web's own controls. It makes
' no partial AJAX updates: a button posts the whole page back.

''' <summary>A plain control. The page gives it its render method.</summary>
Public Class RadCodeBlock
    Inherits Control
End Class

''' <summary>A submit button that posts the page back and raises its click on the server.</summary>
Public Class RadButton
    Inherits Button

    Public Property Skin As String
End Class

''' <summary>A panel; its content is posted and rendered with the whole page.</summary>
Public Class RadAjaxPanel
    Inherits Panel
End Class

''' <summary>Holds the page's AJAX settings and attributes. It renders nothing.</summary>
Public Class RadAjaxManager
    Inherits Control
    Implements IAttributeAccessor

    Private ReadOnly _attributes As New AttributeCollection(New StateBag())

    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

    Public Function GetAttribute(key As String) As String Implements IAttributeAccessor.GetAttribute
        Return _attributes(key)
    End Function

    Public Sub SetAttribute(key As String, value As String) Implements IAttributeAccessor.SetAttribute
        _attributes(key) = value
    End Sub
End Class

''' <summary>
''' Renders the client part that the page's script calls: $telerik.findButton(id) returns an object
''' whose get_enabled and set_enabled read and set the enabled state of the button element.
''' </summary>
Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer

    Protected Overrides Sub Render(writer As HtmlTextWriter)
        writer.Write("<script type=""text/javascript"">" & vbCrLf &
            "var $telerik = { findButton: function (id) { var button = document.getElementById(id); return {" & vbCrLf &
            "    get_enabled: function () { return !button.disabled; }," & vbCrLf &
            "    set_enabled: function (enabled) { button.disabled = !enabled; } }; } };" & vbCrLf &
            "</script>")
    End Sub
End Class
