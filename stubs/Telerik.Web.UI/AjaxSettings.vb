' Stand-in for the vendor's Telerik.Web.UI library: the AJAX settings that RadAjaxManager holds. With
' no partial AJAX updates they are kept, not acted on.

Public Class AjaxSettingsCollection
    Inherits Collection(Of AjaxSetting)
End Class

Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
End Class

Public Class AjaxUpdatedControlsCollection
    Inherits Collection(Of AjaxUpdatedControl)
End Class

Public Class AjaxUpdatedControl
    Public Property ControlID As String
End Class
