''' <summary>
''' Drives the handshake page through the shared in-process host and checks its rendered HTML as
''' plain text. Each test calls Request with a query string and, where needed, the session user, the
''' passive-node flag, the approver entry or form data. The postback test makes two calls in order:
''' it reads the hidden state fields from a first response, then posts them back with a button name.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Current builds its temporary site and host once, so every test instance reuses the same
    ''' host.
    ''' </summary>
    Private ReadOnly _host As PageHost = PageHost.Current

    <Fact>
    Public Sub RendersTheWholePageForARequest()
        Dim html = _host.Request("HandshakeRequestID=7")
        ' Head in the order the page builds it, then the countdown cells, the status frame and the buttons.
        Dim order = {"<head", "App_Themes/stylesheet-8000.css", "cs_library-8136.min.js", "jquery-1.9.1.min.js",
            "<title>", "<style type=""text/css"">", "function countdown(", "function startTimer(",
            "function enableStartTimerButton(", "function enableApproveDeclineButtons(", "</script>", "</head>",
            "<ul>", "id=""countdown_day""", "id=""countdown_hour""", "id=""countdown_min""", "id=""countdown_sec""", "</ul>",
            "src=""/passwords/handshake/inlinestatus.aspx?handshakerequestid=7""",
            "name=""StartTimerButton"" value=""Start Timer"" disabled=""disabled""",
            "name=""PostponeButton"" value=""Postpone Approval"" id=",
            "name=""ApproveButton"" value=""Approve"" disabled=""disabled""",
            "name=""DeclineButton"" value=""Decline"" id=", "</html>"}
        Dim at = 0
        For Each part In order
            ' Searching from the end of the previous match fails a part that is present but comes
            ' before the part listed ahead of it.
            Dim found = html.IndexOf(part, at, StringComparison.Ordinal)
            Assert.True(found >= 0, "missing or out of order: " & part)
            at = found + part.Length
        Next
        Assert.DoesNotContain("~/", html)
        For Each button In {"StartTimerButton", "PostponeButton", "ApproveButton", "DeclineButton"}
            Assert.Contains("$telerik.findButton(""" & button & """);", html)
        Next
        Assert.DoesNotContain("Hidden_", html)
    End Sub

    <Fact>
    Public Sub OnlyApprover1OnAnActiveNodeGetsStartTimerSwitchedOn()
        Const switchedOn = "StartTimerButton.set_enabled(true);"
        ' Request ID and approver entry stay fixed, so the switch-on line depends only on the user
        ' ID and the PassiveNode flag.
        Assert.Contains(switchedOn, _host.Request("HandshakeRequestID=7", userID:="42", approver1:="742"))
        Assert.DoesNotContain(switchedOn, _host.Request("HandshakeRequestID=7", userID:="43", approver1:="742"))
        Assert.DoesNotContain(switchedOn, _host.Request("HandshakeRequestID=7", userID:="42", passiveNode:=True, approver1:="742"))
    End Sub

    <Fact>
    Public Sub StatusFrameRequestIdIsUrlEncoded()
        ' The query carries 7%26x%3d%22, so the page sees 7&x=" and must encode it again for the
        ' frame's src.
        Dim html = _host.Request("HandshakeRequestID=" & HttpUtility.UrlEncode("7&x="""))
        Assert.Contains("inlinestatus.aspx?handshakerequestid=7%26x%3d%22""", html)
    End Sub

    <Fact>
    Public Sub RequestIdHoldingMarkupIsRefused()
        ' PageHost rethrows with the cause's type name leading the message, which is what
        ' StartsWith checks.
        Dim refused = Assert.Throws(Of InvalidOperationException)(
            Function() _host.Request("HandshakeRequestID=" & HttpUtility.UrlEncode("<script>")))
        Assert.StartsWith(GetType(HttpRequestValidationException).FullName & ":", refused.Message)
    End Sub

    <Fact>
    Public Sub ButtonPostbackReturnsThePageAgain()
        Dim html = _host.Request("HandshakeRequestID=7")
        Dim form = ""
        ' The first response's view state and event validation are sent back so the post counts as
        ' a postback of that page.
        For Each field In {"__VIEWSTATE", "__EVENTVALIDATION"}
            Dim value = Regex.Match(html, "id=""" & field & """ value=""([^""]*)""").Groups(1).Value
            form &= field & "=" & HttpUtility.UrlEncode(value) & "&"
        Next
        ' The trailing & from the loop joins the submit button's name and value, which marks
        ' DeclineButton as the clicked button.
        Dim postedBack = _host.Request("HandshakeRequestID=7", postData:=form & "DeclineButton=Decline")
        Assert.Contains("id=""ButtonPanel""", postedBack)
        Assert.Contains("name=""DeclineButton"" value=""Decline""", postedBack)
    End Sub
End Class
