''' <summary>
''' Code-behind class of ~/passwords/handshake/default.aspx. The page class generated from the markup
''' inherits it.
''' </summary>
Public Class passwords_handshake_default
    Inherits System.Web.UI.Page
End Class
