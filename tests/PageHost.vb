''' <summary>
''' Runs the page through its own ProcessRequest inside an in-process ASP.NET host, on a temporary
''' site made of src/web.config and a bin/ with the built DLLs.
''' </summary>
Public Class PageHost
    Inherits MarshalByRefObject

    Private Shared _host As PageHost

    Public Shared ReadOnly Property Current As PageHost
        Get
            If _host Is Nothing Then
                Dim built = AppDomain.CurrentDomain.BaseDirectory
                Dim site = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
                Directory.CreateDirectory(Path.Combine(site, "bin"))
                For Each dll In Directory.GetFiles(built, "*.dll")
                    File.Copy(dll, Path.Combine(site, "bin", Path.GetFileName(dll)))
                Next
                File.Copy(Path.Combine(built, "web.config"), Path.Combine(site, "web.config"))
                _host = CType(ApplicationHost.CreateApplicationHost(GetType(PageHost), "/", site), PageHost)
            End If
            Return _host
        End Get
    End Property

    ''' <summary>
    ''' Requests the page with the session values that the sign-in sets and the Application entry
    ''' "7HR_Approver1UserID" that the approval workflow sets; posts postData when it is given.
    ''' </summary>
    Public Function Request(query As String, Optional userID As String = Nothing, Optional passiveNode As Boolean = False,
                            Optional approver1 As String = Nothing, Optional postData As String = Nothing) As String
        Dim output As New StringWriter()
        Dim context As New HttpContext(New PageRequest(query, postData, output))
        SessionStateUtility.AddHttpSessionStateToContext(context, New HttpSessionStateContainer("session",
            New SessionStateItemCollection(), New HttpStaticObjectsCollection(), 20, True,
            HttpCookieMode.UseCookies, SessionStateMode.InProc, False))
        context.Session("UserID") = userID
        context.Session("PassiveNode") = passiveNode
        context.Application("7HR_Approver1UserID") = approver1
        HttpContext.Current = context
        Try
            Call New ASP.passwords_handshake_default_aspx().ProcessRequest(context)
        Catch ex As Exception
            ' Mono cannot carry System.Web's exceptions back across the domain, so the cause's type travels in the message.
            Dim cause = ex.GetBaseException()
            Throw New InvalidOperationException(cause.GetType().FullName & ": " & cause.Message)
        End Try
        context.Response.Flush()
        Return output.ToString()
    End Function

    Private Class PageRequest
        Inherits SimpleWorkerRequest

        Private ReadOnly _body As Byte()

        Public Sub New(query As String, postData As String, output As TextWriter)
            MyBase.New("passwords/handshake/default.aspx", query, output)
            If postData IsNot Nothing Then _body = Encoding.ASCII.GetBytes(postData)
        End Sub

        Public Overrides Function GetHttpVerbName() As String
            Return If(_body Is Nothing, "GET", "POST")
        End Function

        Public Overrides Function GetPreloadedEntityBody() As Byte()
            Return _body
        End Function

        Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
            Return _body IsNot Nothing
        End Function

        Public Overrides Function GetKnownRequestHeader(index As Integer) As String
            If _body IsNot Nothing AndAlso index = HeaderContentType Then Return "application/x-www-form-urlencoded"
            If _body IsNot Nothing AndAlso index = HeaderContentLength Then Return _body.Length.ToString()
            Return MyBase.GetKnownRequestHeader(index)
        End Function
    End Class
End Class
