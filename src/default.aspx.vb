' Builds and renders the handshake approval page. The head holds a stylesheet, two scripts and a
' client script block. The form holds a script manager, an AJAX manager, a main panel (countdown
' cells, a status iframe and four action buttons) and then eleven invisible text boxes. The
' constructor loads a shared string resource and a file dependency list once per type.
' FrameworkInitialize then points the page at that resource and calls __BuildControlTree, which
' calls each __BuildControl function in document order, so the order of the AddParsedSubObject
' calls is the order of the output HTML. Each builder also stores its control in a field of the
' same name that this class does not declare. The two render delegates read those fields, plus the
' query string, Session and Application, at render time.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_handshake_default_aspx
    Inherits Global.passwords_handshake_default
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Set after the first constructor run, so later page instances reuse the resource and
    ''' dependency list built then instead of reading them again.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Shared string resource holding the larger static HTML and script slices. It is read by
    ''' offset and length through CreateResourceBasedLiteralControl and WriteUTF8ResourceString,
    ''' once FrameworkInitialize has pointed the page at it.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped form of the two dependency paths, added to every instance in FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        ' Virtual path of the page markup; the same path is the first entry in the dependency list
        ' below.
        Me.AppRelativeVirtualPath = "~/passwords/handshake/default.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' An upper bound of 1 gives two slots: the markup file and its code-behind file.
            Dim dependencies(1) As String
            dependencies(0) = "~/passwords/handshake/default.aspx"
            dependencies(1) = "~/passwords/handshake/default.aspx.vb"
            ' Wrapped once here and shared by all instances through the field rather than rebuilt
            ' per request.
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' False means page event methods are not bound by name; handlers run only if attached
    ''' explicitly, for example with Handles clauses.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlLink
        Dim ctrl As New HtmlLink()
        ' The ~ prefix is resolved against the application root when the link renders, unlike the
        ' script src paths in the head literal, which are already rooted at /.
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        ' Set as plain attributes because HtmlLink has no typed property for rel or type.
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        ' Created with no text, so an empty title element renders unless the page title is set
        ' later.
        Dim ctrl As New HtmlTitle()
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim ctrl As New Literal()
        ' Kept in litHead so other page code can put content into the head through it; while its
        ' Text is empty it renders nothing.
        litHead = ctrl
        ctrl.ID = "litHead"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As RadCodeBlock
        Dim ctrl As New RadCodeBlock()
        RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        ' Rendering is delegated to __RenderRadCodeBlock1, so the script is produced at render
        ' time, when the buttons' ClientID values and the current request state are available.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the head's client script as two resource slices joined by literal fragments that find
    ''' the Start Timer, Postpone, Approve and Decline buttons by their rendered ClientID. The
    ''' slices run back to back: offset 0 for 2196, then offset 2196 for 7017, ending at 9213, where
    ''' the head literal added in __BuildControlHead1 begins.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 2196, True)
        __w.Write(StartTimerButton.ClientID)
        ' The leading quote and parenthesis close the findButton call that the resource slice
        ' opened before the ClientID. The rest disables Start Timer and Postpone on the client
        ' once this part of the script runs.
        __w.Write(""");" & vbCrLf & "            StartTimerButton.set_enabled(false);" & vbCrLf & vbCrLf & "            var PostponeButton = $telerik.findButton(""")
        __w.Write(PostponeButton.ClientID)
        __w.Write(""");" & vbCrLf & "            PostponeButton.set_enabled(false);" & vbCrLf & vbCrLf & "            //Need to enable the Approve button now that the timer has started" & vbCrLf & "            var ApproveButton = $telerik.findButton(""")
        __w.Write(ApproveButton.ClientID)
        ' Second slice starts exactly where the first ended, at 2196, and continues the script
        ' after the Approve button lookup.
        Me.WriteUTF8ResourceString(__w, 2196, 7017, True)
        __w.Write(StartTimerButton.ClientID)
        ' Opens a client if-block that runs only when Start Timer is still disabled; whether the
        ' enabling statement appears inside it is decided on the server just below.
        __w.Write(""");" & vbCrLf & "        " & vbCrLf & "            var buttonsEnabled = StartTimerButton.get_enabled();" & vbCrLf & "            if (buttonsEnabled == false) {" & vbCrLf & "                //We only need to enable the StartTimer button for Approver 1" & vbCrLf & "                ")
        ' Late-bound comparison. The Application entry keyed by request ID plus HR_Approver1UserID
        ' must equal the request ID joined with the session's UserID, and Session PassiveNode must
        ' be False. For request ID 42 and UserID 7, the key is 42HR_Approver1UserID and the
        ' expected value is 427, so the stored entry must carry the same request ID prefix. When
        ' the test fails, the client block stays empty and Start Timer remains disabled in the
        ' browser.
        If Application(Request.QueryString("HandshakeRequestID") & "HR_Approver1UserID") = Request.QueryString("HandshakeRequestID") & Session("UserID") AndAlso Session("PassiveNode") = False Then
            __w.Write(vbCrLf & "                        StartTimerButton.set_enabled(true);" & vbCrLf & "                    ")
        End If
        ' Closes the timer function and begins enableApproveDeclineButtons, which looks up both
        ' buttons again by ClientID.
        __w.Write(vbCrLf & "            }" & vbCrLf & "        }" & vbCrLf & "    }" & vbTab & vbCrLf & "    " & vbCrLf & "    //This routine will enable the the Approve and Decline buttons for both Approvers" & vbCrLf & "    function enableApproveDeclineButtons() {" & vbCrLf & "        var ApproveButton = $telerik.findButton(""")
        __w.Write(ApproveButton.ClientID)
        __w.Write(""");" & vbCrLf & "        var DeclineButton = $telerik.findButton(""")
        __w.Write(DeclineButton.ClientID)
        ' Approve and Decline are enabled together only when both are disabled. Decline is built
        ' enabled, so on first load this does nothing unless something else has disabled Decline.
        ' The closing tag ends the script element opened in the first resource slice.
        __w.Write(""");" & vbCrLf & vbCrLf & "        if (ApproveButton.get_enabled() == false && DeclineButton.get_enabled() == false ){" & vbCrLf & "            ApproveButton.set_enabled(true);" & vbCrLf & "            DeclineButton.set_enabled(true);" & vbCrLf & "        }" & vbCrLf & "    }" & vbTab & vbTab & vbTab & vbTab & vbCrLf & "</script>" & vbCrLf)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        ' Head1 is the page's server-side head element; the stylesheet link resolves its ~ path
        ' only because it sits inside this server control tree.
        Dim ctrl As New HtmlHead("head")
        Head1 = ctrl
        ctrl.ID = "Head1"
        Dim link As HtmlLink = __BuildControl__control2()
        Dim title As HtmlTitle
        Dim headLiteral As Literal
        Dim codeBlock As RadCodeBlock
        Dim parser As IParserAccessor = ctrl
        ' Children are added in output order: stylesheet link, the two script tags, the title,
        ' litHead, a resource literal, then the client script block.
        parser.AddParsedSubObject(link)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "    "))
        title = __BuildControl__control3()
        parser.AddParsedSubObject(title)
        headLiteral = __BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        ' Resource slice at offset 9213, 991 long. It picks up right after the slices written by
        ' __RenderRadCodeBlock1 and ends at 10204, where the main panel's slice begins.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9213, 991, True))
        codeBlock = __BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimerExpiredButton() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        TimerExpiredButton = ctrl
        ctrl.ID = "TimerExpiredButton"
        ' Server-side anchor whose href of # keeps a click on the current page; its ID is what
        ' ties it to the expired-timer handling described in the form markup.
        ctrl.HRef = "#"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As RadScriptManager
        Dim ctrl As New RadScriptManager()
        RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ' 3600 seconds: a partial postback through this page may run up to one hour before the
        ' client stops waiting.
        ctrl.AsyncPostBackTimeout = 3600
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ' Every AJAX setting names ButtonPanel by this ID string, which must match the ID set in
        ' __BuildControlButtonPanel; otherwise the update target cannot be found.
        ctrl.ControlID = "ButtonPanel"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As AjaxUpdatedControlsCollection)
        ' Each updated-controls collection gets exactly one entry, so a partial postback refreshes
        ' ButtonPanel alone.
        __ctrl.Add(__BuildControl__control7())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As AjaxSetting
        Dim ctrl As New AjaxSetting()
        ' A partial postback raised by StartTimerButton refreshes only ButtonPanel, leaving the
        ' status iframe in MainPanel untouched.
        ctrl.AjaxControlID = "StartTimerButton"
        __BuildControl__control6(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "ButtonPanel"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As AjaxUpdatedControlsCollection)
        __ctrl.Add(__BuildControl__control10())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As AjaxSetting
        Dim ctrl As New AjaxSetting()
        ' Approve follows the same pattern as Start Timer; Decline and Postpone below do too.
        ctrl.AjaxControlID = "ApproveButton"
        __BuildControl__control9(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "ButtonPanel"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As AjaxUpdatedControlsCollection)
        __ctrl.Add(__BuildControl__control13())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As AjaxSetting
        Dim ctrl As New AjaxSetting()
        ctrl.AjaxControlID = "DeclineButton"
        __BuildControl__control12(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "ButtonPanel"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal __ctrl As AjaxUpdatedControlsCollection)
        __ctrl.Add(__BuildControl__control16())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As AjaxSetting
        Dim ctrl As New AjaxSetting()
        ctrl.AjaxControlID = "PostponeButton"
        __BuildControl__control15(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As AjaxSettingsCollection)
        Dim startTimerSetting As AjaxSetting = __BuildControl__control5()
        __ctrl.Add(startTimerSetting)
        Dim approveSetting As AjaxSetting = __BuildControl__control8()
        __ctrl.Add(approveSetting)
        Dim declineSetting As AjaxSetting = __BuildControl__control11()
        __ctrl.Add(declineSetting)
        Dim postponeSetting As AjaxSetting = __BuildControl__control14()
        __ctrl.Add(postponeSetting)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim ctrl As New RadAjaxManager()
        RadAjaxManager1 = ctrl
        ' The skin is applied before the other properties are set, so those explicit assignments
        ' override any theme values.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        ' Passed as a raw attribute rather than a typed property; the typed one-hour timeout is
        ' the one set on RadScriptManager1.
        CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        __BuildControl__control4(ctrl.AjaxSettings)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcountdown_day() As HtmlGenericControl
        ' The four countdown divs share the countdown_num class and contain only whitespace; their
        ' IDs day, hour, min and sec are the handles for the values shown in each cell.
        Dim ctrl As New HtmlGenericControl("div")
        countdown_day = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "countdown_num")
        ctrl.ID = "countdown_day"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcountdown_hour() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        countdown_hour = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "countdown_num")
        ctrl.ID = "countdown_hour"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcountdown_min() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        countdown_min = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "countdown_num")
        ctrl.ID = "countdown_min"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcountdown_sec() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        countdown_sec = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "countdown_num")
        ctrl.ID = "countdown_sec"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock2() As RadCodeBlock
        Dim ctrl As New RadCodeBlock()
        RadCodeBlock2 = ctrl
        ctrl.ID = "RadCodeBlock2"
        ' Delegated so the iframe URL is built at render time from the current request's query
        ' string.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock2))
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes a full-width iframe, 310 pixels tall, that loads inlinestatus.aspx for the same
    ''' handshake request this page was opened with.
    ''' </summary>
    Private Sub __RenderRadCodeBlock2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "                        <iframe id=""status_frame"" name=""status_frame"" width=""100%"" height=""310px"" src=""/passwords/handshake/inlinestatus.aspx?handshakerequestid=")
        ' UrlEncode keeps characters such as & or spaces in the request ID inside the single
        ' handshakerequestid parameter instead of starting new parameters.
        __w.Write(Server.UrlEncode(Request.QueryString("HandshakeRequestID")))
        __w.Write(""" frameborder=""0"" scrolling=""no"" style=""background-color: White;""></iframe>" & vbCrLf & "                    ")
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlStartTimerButton() As RadButton
        Dim ctrl As New RadButton()
        StartTimerButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StartTimerButton"
        ctrl.Skin = "Metro"
        ctrl.Text = "Start Timer"
        ' Starts disabled on the server; the head script re-enables it only when the approver 1
        ' test while rendering passes.
        ctrl.Enabled = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPostponeButton() As RadButton
        Dim ctrl As New RadButton()
        PostponeButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PostponeButton"
        ctrl.Skin = "Metro"
        ' Left at its default enabled state, unlike Start Timer and Approve; the head script
        ' disables it once the timer starts.
        ctrl.Text = "Postpone Approval"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlApproveButton() As RadButton
        Dim ctrl As New RadButton()
        ApproveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ApproveButton"
        ctrl.Skin = "Metro"
        ctrl.Text = "Approve"
        ' Disabled until the client script enables it after the timer starts, or
        ' enableApproveDeclineButtons finds both buttons disabled.
        ctrl.Enabled = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDeclineButton() As RadButton
        Dim ctrl As New RadButton()
        DeclineButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DeclineButton"
        ctrl.Skin = "Metro"
        ctrl.Text = "Decline"
        ' Enabled explicitly, which keeps enableApproveDeclineButtons from acting on first load,
        ' because it requires Approve and Decline both to be disabled.
        ctrl.Enabled = True
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlButtonPanel() As RadAjaxPanel
        Dim ctrl As New RadAjaxPanel()
        ButtonPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ButtonPanel"
        Dim startButton, postponeBtn, approveBtn, declineBtn As RadButton
        ctrl.Width = New Unit(100.0, UnitType.Percentage)
        ctrl.Height = New Unit(100.0, UnitType.Percentage)
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 85px;")
        Dim parser As IParserAccessor = ctrl
        ' The fixed div widths of 87, 130, 75 and 70 pixels, 362 in total, together with the 85
        ' pixel left padding, lay the four floated buttons out in one row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div style=""float: left;"">" & vbCrLf & "                        <div style=""width: 87px; float: left;"">" & vbCrLf & "                            "))
        startButton = __BuildControlStartTimerButton()
        ' Buttons are added in the order Start Timer, Postpone, Approve, Decline, which is also
        ' their left-to-right order on screen.
        parser.AddParsedSubObject(startButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div style=""width: 130px; float: left;"">" & vbCrLf & "                            "))
        postponeBtn = __BuildControlPostponeButton()
        parser.AddParsedSubObject(postponeBtn)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & vbCrLf & "                        <div style=""width: 75px; float: left;"">" & vbCrLf & "                            "))
        approveBtn = __BuildControlApproveButton()
        parser.AddParsedSubObject(approveBtn)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & vbCrLf & "                        <div style=""width: 70px; float: left;"">" & vbCrLf & "                            "))
        declineBtn = __BuildControlDeclineButton()
        parser.AddParsedSubObject(declineBtn)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>  " & vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As RadAjaxPanel
        Dim ctrl As New RadAjaxPanel()
        MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        Dim dayDiv, hourDiv, minDiv, secDiv As HtmlGenericControl
        Dim codeBlock As RadCodeBlock
        Dim buttons As RadAjaxPanel
        ctrl.Width = New Unit(100.0, UnitType.Percentage)
        ctrl.Height = New Unit(100.0, UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        Dim parser As IParserAccessor = ctrl
        ' Slice at offset 10204, 527 long, directly after the head's slice. It holds the markup
        ' that opens the countdown list, which the literals after each countdown div continue and
        ' finally close.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10204, 527, True))
        dayDiv = __BuildControlcountdown_day()
        parser.AddParsedSubObject(dayDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div>" & vbCrLf & "                                    Days</div>" & vbCrLf & "                            </li>" & vbCrLf & "                            <li>" & vbCrLf & "                                "))
        hourDiv = __BuildControlcountdown_hour()
        parser.AddParsedSubObject(hourDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div>" & vbCrLf & "                                    Hours</div>" & vbCrLf & "                            </li>" & vbCrLf & "                            <li>" & vbCrLf & "                                "))
        minDiv = __BuildControlcountdown_min()
        parser.AddParsedSubObject(minDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div>" & vbCrLf & "                                    Minutes</div>" & vbCrLf & "                            </li>" & vbCrLf & "                            <li>" & vbCrLf & "                                "))
        secDiv = __BuildControlcountdown_sec()
        parser.AddParsedSubObject(secDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <div>" & vbCrLf & "                                    Seconds</div>" & vbCrLf & "                            </li>" & vbCrLf & "                        </ul>" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        ' The status iframe sits inside MainPanel but outside ButtonPanel, so the button partial
        ' postbacks do not reload it.
        codeBlock = __BuildControlRadCodeBlock2()
        parser.AddParsedSubObject(codeBlock)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
        buttons = __BuildControlButtonPanel()
        parser.AddParsedSubObject(buttons)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "                </div>" & vbCrLf & "        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_PasswordListID() As TextBox
        Dim ctrl As New TextBox()
        Hidden_PasswordListID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_PasswordListID"
        ' With Visible False the text box renders no markup, so its value is never posted as a
        ' form field; only server code reads or writes it.
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_PasswordList() As TextBox
        Dim ctrl As New TextBox()
        Hidden_PasswordList = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_PasswordList"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_PasswordID() As TextBox
        Dim ctrl As New TextBox()
        Hidden_PasswordID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_PasswordID"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_Title() As TextBox
        Dim ctrl As New TextBox()
        Hidden_Title = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_Title"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_UserID() As TextBox
        Dim ctrl As New TextBox()
        Hidden_UserID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_UserID"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_UserName() As TextBox
        Dim ctrl As New TextBox()
        Hidden_UserName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_UserName"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_SecurityGroupID() As TextBox
        Dim ctrl As New TextBox()
        Hidden_SecurityGroupID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_SecurityGroupID"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_SecurityGroupName() As TextBox
        Dim ctrl As New TextBox()
        Hidden_SecurityGroupName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_SecurityGroupName"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_Permission() As TextBox
        Dim ctrl As New TextBox()
        Hidden_Permission = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_Permission"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_AccessExpiresAt() As TextBox
        Dim ctrl As New TextBox()
        Hidden_AccessExpiresAt = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_AccessExpiresAt"
        ' Like the other hidden fields, it is kept out of the rendered form entirely.
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden_AccessExpiresOnPasswordChange() As TextBox
        Dim ctrl As New TextBox()
        Hidden_AccessExpiresOnPasswordChange = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_AccessExpiresOnPasswordChange"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim timerExpired As HtmlAnchor
        Dim scriptManager As RadScriptManager
        Dim ajaxManager As RadAjaxManager
        Dim mainPanelCtrl As RadAjaxPanel
        Dim passwordListID, passwordList, passwordID, titleBox, userID, userName, securityGroupID, securityGroupName, permission, accessExpiresAt, accessExpiresOnPasswordChange As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        timerExpired = __BuildControlTimerExpiredButton()
        parser.AddParsedSubObject(timerExpired)
        parser.AddParsedSubObject(New LiteralControl(" <!-- this hyperlink is clicked if the Timer reaches 0 -->" & vbCrLf & "    "))
        scriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <!--AjaxUpdating of buttons stops the flickering of the iframe contents when we click on the button -->" & vbCrLf & "    "))
        ajaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        ' Scroll container around MainPanel; its closing div is in the literal added right after
        ' the panel.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf & "        "))
        mainPanelCtrl = __BuildControlMainPanel()
        parser.AddParsedSubObject(mainPanelCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "        <!-- Beginning Hidden Fields -->" & vbCrLf & "        "))
        ' The eleven hidden fields follow MainPanel in the form; the whitespace literals between
        ' them affect only the page source.
        passwordListID = __BuildControlHidden_PasswordListID()
        parser.AddParsedSubObject(passwordListID)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        passwordList = __BuildControlHidden_PasswordList()
        parser.AddParsedSubObject(passwordList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        passwordID = __BuildControlHidden_PasswordID()
        parser.AddParsedSubObject(passwordID)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        titleBox = __BuildControlHidden_Title()
        parser.AddParsedSubObject(titleBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        userID = __BuildControlHidden_UserID()
        parser.AddParsedSubObject(userID)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        userName = __BuildControlHidden_UserName()
        parser.AddParsedSubObject(userName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        securityGroupID = __BuildControlHidden_SecurityGroupID()
        parser.AddParsedSubObject(securityGroupID)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        securityGroupName = __BuildControlHidden_SecurityGroupName()
        parser.AddParsedSubObject(securityGroupName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        permission = __BuildControlHidden_Permission()
        parser.AddParsedSubObject(permission)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        accessExpiresAt = __BuildControlHidden_AccessExpiresAt()
        parser.AddParsedSubObject(accessExpiresAt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        accessExpiresOnPasswordChange = __BuildControlHidden_AccessExpiresOnPasswordChange()
        parser.AddParsedSubObject(accessExpiresOnPasswordChange)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <!-- End Hidden Fields -->" & vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As passwords_handshake_default_aspx)
        ' Always makes this page's view state encrypted whether or not any control asks for
        ' encryption.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        ' Culture is set before any control is built, so anything culture-dependent during the
        ' build already sees it.
        InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' Top-level children are added in render order: doctype, opening html, head, body with the
        ' form, then the closing tags.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf))
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' The resource pointer has to be set before __BuildControlTree, because the head and main
        ' panel builders and the script render delegate read their slices through it by offset.
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        ' Registers the markup and code-behind paths as dependencies of this page, so a change to
        ' either is detected.
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation, so query string, form and cookie values are checked for
        ' markup-like input when first read, including the HandshakeRequestID read while
        ' rendering.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' Fixed value for this page type, returned as is rather than computed.
        Return -937057523
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Delegates to the base page. Session is available during this request because the class
        ' implements IRequiresSessionState, which the render delegate relies on when it reads
        ' UserID and PassiveNode.
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
