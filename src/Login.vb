' Logs the user into a remote booking service and cancels selected bookings by sending
' form-encoded HTTP POSTs built from stored settings, and turns HTTP status codes into readable
' text. doLogon posts the username, password and MAC address to LogonUrl, optionally through a
' configured proxy. It treats any reply containing "<?xml" as success and hands that reply to
' ElencoLibri before asking it for booked books. doClear posts the ids of checked root-level tree
' nodes to the Clear URL. Both methods read credentials through Settings and My.Settings, and both
' return False without contacting the server when the username or password is empty.
Imports System.Net
Imports System.Text
Imports System.IO

Public Class Login

    ''' <summary>
    ''' Makes no network call: it reads the MAC address, calls ElencoLibri.caricaXML and returns
    ''' True whenever neither call throws.
    ''' </summary>
    Public Shared Function doLogon1() As Boolean

        Dim macaddress = Settings.getMacAddress()
        ElencoLibri.caricaXML()

        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the server answers with XML and ElencoLibri.findBooks then reports at
    ''' least one book. Bad credentials, an empty stored username or password, a caught
    ''' WebException, or a login with no books all return False.
    ''' </summary>
    Public Shared Function doLogon() As Boolean
        ' The request is created before the credentials are checked and outside both Try blocks,
        ' so an exception from Create reaches the caller instead of a message box.
        Dim aRequest As WebRequest = WebRequest.Create(My.Settings.LogonUrl)

        ' For POST, provide data encoded in a byte array.
        Dim ascii = New ASCIIEncoding()
        ' A proxy is attached only when ProxyEnabled is set. If building it fails, a message is
        ' shown and the request continues with the default proxy settings.
        If My.Settings.ProxyEnabled Then
            Try
                ' CType on a non-numeric ProxyPort throws here, and the Catch below handles it.
                Dim myProxy As New WebProxy(My.Settings.ProxyServer,
                                            CType(My.Settings.ProxyPort, Integer))

                ' An empty proxy user name makes the proxy authenticate with the current Windows
                ' user's default credentials instead of explicit ones.
                If Not My.Settings.ProxyUserName = "" Then
                    myProxy.Credentials = New _
                      System.Net.NetworkCredential(My.Settings.ProxyUserName, Settings.getProxyPassword(),
                                                   My.Settings.ProxyDomain)
                Else
                    myProxy.UseDefaultCredentials = True
                End If
                ' Set the address
                aRequest.Proxy = myProxy
            Catch ex As Exception
                ' The error is only reported. Execution falls through and the login is still
                ' attempted.
                MsgBox("Errore configurazione proxy", MsgBoxStyle.Critical, My.Settings.AppTitle)
            End Try

        End If



        ' Only WebException is caught below. Other exceptions raised in this block propagate to
        ' the caller.
        Try
            Dim username = My.Settings.Username
            Dim password = Settings.getPassword()
            Dim macaddress = Settings.getMacAddress()

            ' AutomaticLogon is read before the request so that the decision to save settings
            ' after a successful login uses the value in force when login started.
            Dim bAutoLogon = My.Settings.AutomaticLogon
            ' Or evaluates both sides, which is harmless here because both sides are plain string
            ' comparisons. No message is shown on this path.
            If username = "" Or password = "" Then Return False

            aRequest.Method = "POST"
            ' The timeout is in milliseconds, so 60000 allows 60 seconds for the request.
            aRequest.Timeout = 60000
            aRequest.ContentType = "application/x-www-form-urlencoded"
            ' The username and password are percent-escaped, so "a b&c" becomes "a%20b%26c" and
            ' cannot break the field boundaries. The MAC address is appended as it stands, so it
            ' must contain only characters that are valid in a form body.
            Dim paramsStr = "username=" & System.Uri.EscapeDataString(username) & "&password=" & System.Uri.EscapeDataString(password) & "&mac=" & macaddress
            ' Escaped text is pure ASCII, so the byte count equals the character count. Any
            ' non-ASCII character in the unescaped MAC would turn into '?'.
            Dim data As Byte() = ascii.GetBytes(paramsStr)
            ' ContentLength must be set before GetRequestStream and must match the bytes written
            ' next, otherwise the request fails.
            aRequest.ContentLength = data.Length
            ' The no-cache headers ask intermediaries not to serve a cached login reply.
            aRequest.Headers.Add("pragma", "no-cache")
            aRequest.Headers.Add("cache-control", "no-cache")

            ' Closing the stream after the write marks the body as complete, and GetResponse
            ' depends on that.
            Dim stream As Stream = aRequest.GetRequestStream()
            stream.Write(data, 0, data.Length)
            stream.Close()

            ' ... Get a response stream and read the response.
            Dim st As Stream = aRequest.GetResponse().GetResponseStream()
            ' StreamReader decodes with its default encoding, which is UTF-8 with byte-order-mark
            ' detection. Closing the reader also closes the response stream.
            Dim reader As New StreamReader(st)
            Dim strResp As String = reader.ReadToEnd()
            reader.Close()

            ' Abort after the body has been read releases the connection. Setting the variable to
            ' Nothing only drops the local reference.
            aRequest.Abort()
            aRequest = Nothing

            ' The only success test is whether "<?xml" appears anywhere in the body. Error
            ' statuses never reach this line because GetResponse throws a WebException for them.
            If strResp.IndexOf("<?xml") >= 0 Then ' Accesso ok (XML)
                ' Assigning to the function name sets the return value without leaving the method,
                ' so the steps below still run.
                doLogon = True
                If bAutoLogon Then
                    ' Settings are persisted only for automatic logon, and only after a successful
                    ' reply.
                    Settings.save()
                End If
                ' The log entry rebuilds a GET-style URL that contains the escaped username and
                ' the MAC but leaves out the password.
                Logging.addLog("Login: accesso effettuato---> " & My.Settings.LogonUrl & "?username=" & System.Uri.EscapeDataString(username) & "&mac=" & macaddress, "I")
                ' The reply is handed to ElencoLibri before findBooks is called.
                ElencoLibri.scaricaDaURLXML(strResp)
                If Not ElencoLibri.findBooks() Then
                    Logging.addLog("ElencoLibri: nessun libro prenotato", "I")
                    ' A valid login with no books returns False, the same value as a failed login,
                    ' so callers cannot tell these cases apart from the return value. The modal
                    ' dialog is what informs the user.
                    doLogon = False
                    Dim frm = New frmNoBooking
                    frm.ShowDialog()
                End If
            Else ' Accesso non ok
                ' The whole response body is written to the log at level "E", which helps diagnose
                ' non-XML replies.
                Logging.addLog("Login: accesso non effettuato--->" & strResp, "E")
                doLogon = False
                MsgBox("Accesso non effettuato per utente o password errati", MsgBoxStyle.Information, My.Settings.AppTitle)

            End If
        Catch we As WebException
            ' The WebException covers timeouts, connection failures and non-success HTTP statuses,
            ' and its message is shown to the user unchanged.
            MsgBox(we.Message, MsgBoxStyle.OkOnly, My.Settings.AppTitle)
            ' Closing the error response, when there is one, releases its connection.
            If we.Response IsNot Nothing Then we.Response.Close()
            doLogon = False
        End Try
    End Function
    ''' <summary>
    ''' Sends the ids of the checked top-level books in elenco to the Clear URL. Returns True once
    ''' the service has answered; every other path returns False.
    ''' </summary>
    Public Shared Function doClear(ByVal elenco As TreeNodeCollection) As Boolean

        ' My.Settings.Clear holds the URL that cancellation requests are sent to.
        Dim aRequest As WebRequest = WebRequest.Create(My.Settings.Clear)


        Dim ascii = New ASCIIEncoding()
        ' The same fixed message is shown for every web failure in this method.
        Dim msg = "Impossibile cancellare le prenotazioni"

        Dim book As Book
        Dim codiciLibri = ""
        ' Only the direct members of elenco are scanned, so a checked child node is never visited
        ' even when its parent is unchecked.
        For C1 As Integer = 0 To elenco.Count - 1 ' Scorre i rami
            Dim t = elenco(C1)
            If t.Checked Then
                If t.Level = 0 Then
                    ' The Tag is converted to Book implicitly. A Tag of another type throws, and
                    ' because this loop is outside the Try, that exception reaches the caller.
                    book = t.Tag
                    ' Each id is prefixed with a comma, so checked books with ids 5 and 9 give
                    ' ",5,9". With nothing checked the string stays empty, and the request is
                    ' still sent with an empty booklibro_id.
                    codiciLibri = codiciLibri & "," & book.getId()

                End If
            End If
        Next


        Try
            Dim username = My.Settings.Username
            Dim password = Settings.getPassword()

            ' Returns False without showing a message, as doLogon does.
            If username = "" Or password = "" Then
                doClear = False
                Exit Function
            End If

            aRequest.Method = "POST"
            aRequest.Timeout = 60000
            aRequest.ContentType = "application/x-www-form-urlencoded"
            ' The id list is sent unescaped, and the commas go into the body exactly as written.
            ' No MAC address is sent here, unlike in doLogon.
            Dim paramsStr = "username=" & System.Uri.EscapeDataString(username) & "&password=" & System.Uri.EscapeDataString(password) & "&clear=true" & "&booklibro_id=" & codiciLibri
            Dim data As Byte() = ascii.GetBytes(paramsStr)
            aRequest.ContentLength = data.Length
            aRequest.Headers.Add("pragma", "no-cache")
            aRequest.Headers.Add("cache-control", "no-cache")

            Dim stream As Stream = aRequest.GetRequestStream()
            stream.Write(data, 0, data.Length)
            stream.Close()
            ' The response body is never read. Any response that does not throw counts as success.
            aRequest.GetResponse().Close()
            doClear = True
        Catch we As WebException
            ' After this message the method returns the default value False, because doClear was
            ' never assigned True.
            MsgBox(msg, MsgBoxStyle.OkOnly, My.Settings.AppTitle)
        End Try
    End Function

    ''' <summary>
    ''' Looks the code up in one of two Select Case tables, chosen by pbolVerbose, by comparing it
    ''' with HttpStatusCode enum values. For example, 404 gives "Not Found" when pbolVerbose is
    ''' False and the longer sentence when it is True. A code missing from the tables, such as 418,
    ''' gives "Unrecognized HTTP Status Code".
    ''' </summary>
    Private Shared Function GetHTTPStatusCodeDesc(ByVal pintHTTPStatusCode As Integer, _
                                           ByVal pbolVerbose As Boolean) As String
        '***************************************************
        '*  Purpose: Obtains a text description of an HTTP
        '*           status code.  This text can be used to
        '*           report problems, display status
        '*           information, or create local
        '*           log entries.
        '*
        '*  Inputs:  pintHTTPStatusCode - an integer value
        '*               between 100 and 505 inclusive
        '*               corresponding to the numeric
        '*               HTTP status code returned by
        '*               a general-purpose Web object.
        '*           pbolVerbose - if True, a more descriptive
        '*               version of the HTTP status code is
        '*               returned.  
        '*               
        '*  Outputs: As above.
        '*
        '*  Assumptions: None
        '*
        '***************************************************
        If pbolVerbose = True Then
            ' The verbose table returns the short name followed by " - " and a one-sentence
            ' explanation, except for PaymentRequired, which has no explanation.
            Select Case pintHTTPStatusCode
                Case HttpStatusCode.Continue
                    GetHTTPStatusCodeDesc = "Continue - The client can continue its request."
                Case HttpStatusCode.SwitchingProtocols
                    GetHTTPStatusCodeDesc = "Switching Protocols - The server " & _
                                            "has complied with the client's " & _
                                            "request to switch protocols."
                Case HttpStatusCode.OK
                    GetHTTPStatusCodeDesc = "OK - The request was successful."
                Case HttpStatusCode.Created
                    GetHTTPStatusCodeDesc = "Created - The request was " & _
                                            "successful and a new resource was " & _
                                            "created as a result."
                Case HttpStatusCode.Accepted
                    GetHTTPStatusCodeDesc = "Accepted - The request was " & _
                                            "accepted for processing."
                Case HttpStatusCode.NonAuthoritativeInformation
                    GetHTTPStatusCodeDesc = "Non-Authoritative Information " & _
                                            "- The meta-information in the " & _
                                            "entity-header is from a local or " & _
                                            "third-party copy."
                Case HttpStatusCode.NoContent
                    GetHTTPStatusCodeDesc = "No Content - The server " & _
                                            "serviced the request but there is " & _
                                            "no information to return."
                Case HttpStatusCode.ResetContent
                    GetHTTPStatusCodeDesc = "Reset Content - The request " & _
                                            "was successful and the user " & _
                                            "agent should clear the input form " & _
                                            "for further input."
                Case HttpStatusCode.PartialContent
                    GetHTTPStatusCodeDesc = "Partial Content - The server " & _
                                            "serviced a (byte) range request " & _
                                            "for the resource."
                Case HttpStatusCode.MultipleChoices
                    GetHTTPStatusCodeDesc = "Multiple Choices - The requested " & _
                                            "resource could be one of multiple " & _
                                            "resources."
                Case HttpStatusCode.MovedPermanently
                    GetHTTPStatusCodeDesc = "Moved Permanently - The " & _
                                            "requested resource has " & _
                                            "permanently moved to a new " & _
                                            "location."
                Case HttpStatusCode.Redirect
                    ' HttpStatusCode.Redirect is 302, and it is reported with the older name
                    ' "Moved Temporarily".
                    GetHTTPStatusCodeDesc = "Moved Temporarily - The " & _
                                            "requested resource has " & _
                                            "temporarily moved to a new " & _
                                            "location."
                Case HttpStatusCode.RedirectMethod
                    ' HttpStatusCode.RedirectMethod is 303, which is reported as "See Other".
                    GetHTTPStatusCodeDesc = "See Other - The response to " & _
                                            "the request is under a different " & _
                                            "URI and can be retrieved with " & _
                                            "a GET request."
                Case HttpStatusCode.NotModified
                    GetHTTPStatusCodeDesc = "Not Modified - The " & _
                                            "requested resource has not " & _
                                            "been modified since it was " & _
                                            "last requested."
                Case HttpStatusCode.UseProxy
                    GetHTTPStatusCodeDesc = "Use Proxy - The requested " & _
                                            "resource must be accessed " & _
                                            "through a proxy server."
                Case HttpStatusCode.BadRequest
                    GetHTTPStatusCodeDesc = "Bad Request - The server " & _
                                            "cannot read the request because " & _
                                            "its syntax is incorrect."
                Case HttpStatusCode.Unauthorized
                    GetHTTPStatusCodeDesc = "Unauthorized - The server " & _
                                            "must authenticate the user " & _
                                            "before servicing the request."
                Case HttpStatusCode.PaymentRequired
                    GetHTTPStatusCodeDesc = "Payment Required"
                Case HttpStatusCode.Forbidden
                    GetHTTPStatusCodeDesc = "Forbidden - The server refused " & _
                                            "to service the request."
                Case HttpStatusCode.NotFound
                    GetHTTPStatusCodeDesc = "Not Found - The server cannot " & _
                                            "find the requested resource."
                Case HttpStatusCode.MethodNotAllowed
                    GetHTTPStatusCodeDesc = "Method Not Allowed - The method " & _
                                            "specified in the Request-Line is " & _
                                            "not permitted for the requested " & _
                                            "resource."
                Case HttpStatusCode.NotAcceptable
                    GetHTTPStatusCodeDesc = "Not Acceptable - The requested " & _
                                            "resource can only generate response " & _
                                            "entities that have unacceptable " & _
                                            "content characteristics according " & _
                                            "to the accept headers sent in the " & _
                                            "request."
                Case HttpStatusCode.ProxyAuthenticationRequired
                    GetHTTPStatusCodeDesc = "Proxy Authentication Required - " & _
                                            "The proxy server must " & _
                                            "authenticate the user before " & _
                                            "servicing the request."
                Case HttpStatusCode.RequestTimeout
                    GetHTTPStatusCodeDesc = "Request Timeout - The client did " & _
                                            "not make its request within the " & _
                                            "amount of time the server will wait " & _
                                            "for requests."
                Case HttpStatusCode.Conflict
                    GetHTTPStatusCodeDesc = "Conflict - The server could not " & _
                                            "service the request due to a current " & _
                                            "conflict with the requested " & _
                                            "resource."
                Case HttpStatusCode.Gone
                    GetHTTPStatusCodeDesc = "Gone - The requested resource " & _
                                            "is no longer available on " & _
                                            "the server."
                Case HttpStatusCode.LengthRequired
                    GetHTTPStatusCodeDesc = "Length Required - The server " & _
                                            "will not service the request " & _
                                            "without a Content-Length " & _
                                            "specified in the request."
                Case HttpStatusCode.PreconditionFailed
                    GetHTTPStatusCodeDesc = "Precondition Failed - A " & _
                                            "precondition specified in one " & _
                                            "or more of the request-header " & _
                                            "fields failed."
                Case HttpStatusCode.RequestEntityTooLarge
                    GetHTTPStatusCodeDesc = "Request Entity Too Large - " & _
                                            "The server will not service " & _
                                            "the request because the " & _
                                            "requested resource is too large."
                Case HttpStatusCode.RequestUriTooLong
                    GetHTTPStatusCodeDesc = "Request-URI Too Long - The " & _
                                            "server will not service the " & _
                                            "request because the requested " & _
                                            "URL is too long."
                Case HttpStatusCode.UnsupportedMediaType
                    GetHTTPStatusCodeDesc = "Unsupported Media Type - The " & _
                                            "server will not service the " & _
                                            "request because the format of " & _
                                            "the request is not supported by " & _
                                            "the requested resource for the " & _
                                            "requested method."
                Case HttpStatusCode.InternalServerError
                    GetHTTPStatusCodeDesc = "Internal Server Error - The server " & _
                                            "could not service the request because " & _
                                            "of an unexpected internal error."
                Case HttpStatusCode.NotImplemented
                    GetHTTPStatusCodeDesc = "Not Implemented - The sever cannot " & _
                                            "service the request because it does " & _
                                            "not support the request method."
                Case HttpStatusCode.BadGateway
                    GetHTTPStatusCodeDesc = "Bad Gateway - The proxy server " & _
                                            "received an invalid response from " & _
                                            "the content server or another " & _
                                            "proxy server in a proxy chain."
                Case HttpStatusCode.ServiceUnavailable
                    GetHTTPStatusCodeDesc = "Service Unavailable - The server " & _
                                            "could not service the request " & _
                                            "because it was temporarily overloaded " & _
                                            "or undergoing maintenance."
                Case HttpStatusCode.GatewayTimeout
                    GetHTTPStatusCodeDesc = "Gateway Timeout - The proxy server " & _
                                            "did not receive a response from a " & _
                                            "chained proxy server or the origin " & _
                                            "content server within an acceptable " & _
                                            "amount of time."
                Case HttpStatusCode.HttpVersionNotSupported
                    GetHTTPStatusCodeDesc = "HTTP Version Not Supported - The " & _
                                            "server does not support the HTTP " & _
                                            "version specified in the request."
                Case Else
                    ' This branch covers every value that is not listed above, including members
                    ' of the HttpStatusCode enum that have no case here.
                    GetHTTPStatusCodeDesc = "Unrecognized HTTP Status Code"
            End Select
        Else
            ' The short table lists the same codes in the same order as the verbose one, so a code
            ' added to one table must be added to the other to keep both modes consistent.
            Select Case pintHTTPStatusCode
                Case HttpStatusCode.Continue
                    GetHTTPStatusCodeDesc = "Continue"
                Case HttpStatusCode.SwitchingProtocols
                    GetHTTPStatusCodeDesc = "Switching Protocols"
                Case HttpStatusCode.OK
                    GetHTTPStatusCodeDesc = "OK"
                Case HttpStatusCode.Created
                    GetHTTPStatusCodeDesc = "Created"
                Case HttpStatusCode.Accepted
                    GetHTTPStatusCodeDesc = "Accepted"
                Case HttpStatusCode.NonAuthoritativeInformation
                    GetHTTPStatusCodeDesc = "Non-Authoritative Information"
                Case HttpStatusCode.NoContent
                    GetHTTPStatusCodeDesc = "No Content"
                Case HttpStatusCode.ResetContent
                    GetHTTPStatusCodeDesc = "Reset Content"
                Case HttpStatusCode.PartialContent
                    GetHTTPStatusCodeDesc = "Partial Content"
                Case HttpStatusCode.MultipleChoices
                    GetHTTPStatusCodeDesc = "Multiple Choices"
                Case HttpStatusCode.MovedPermanently
                    GetHTTPStatusCodeDesc = "Moved Permanently"
                Case HttpStatusCode.Redirect
                    ' This matches the verbose table, which also reports 302 as "Moved
                    ' Temporarily" and not by its enum name.
                    GetHTTPStatusCodeDesc = "Moved Temporarily"
                Case HttpStatusCode.RedirectMethod
                    GetHTTPStatusCodeDesc = "See Other"
                Case HttpStatusCode.NotModified
                    GetHTTPStatusCodeDesc = "Not Modified"
                Case HttpStatusCode.UseProxy
                    GetHTTPStatusCodeDesc = "Use Proxy"
                Case HttpStatusCode.BadRequest
                    GetHTTPStatusCodeDesc = "Bad Request"
                Case HttpStatusCode.Unauthorized
                    GetHTTPStatusCodeDesc = "Unauthorized"
                Case HttpStatusCode.PaymentRequired
                    GetHTTPStatusCodeDesc = "Payment Required"
                Case HttpStatusCode.Forbidden
                    GetHTTPStatusCodeDesc = "Forbidden"
                Case HttpStatusCode.NotFound
                    GetHTTPStatusCodeDesc = "Not Found"
                Case HttpStatusCode.MethodNotAllowed
                    GetHTTPStatusCodeDesc = "Method Not Allowed"
                Case HttpStatusCode.NotAcceptable
                    GetHTTPStatusCodeDesc = "Not Acceptable"
                Case HttpStatusCode.ProxyAuthenticationRequired
                    GetHTTPStatusCodeDesc = "Proxy Authentication Required"
                Case HttpStatusCode.RequestTimeout
                    GetHTTPStatusCodeDesc = "Request Timeout"
                Case HttpStatusCode.Conflict
                    GetHTTPStatusCodeDesc = "Conflict"
                Case HttpStatusCode.Gone
                    GetHTTPStatusCodeDesc = "Gone"
                Case HttpStatusCode.LengthRequired
                    GetHTTPStatusCodeDesc = "Length Required"
                Case HttpStatusCode.PreconditionFailed
                    GetHTTPStatusCodeDesc = "Precondition Failed"
                Case HttpStatusCode.RequestEntityTooLarge
                    GetHTTPStatusCodeDesc = "Request Entity Too Large"
                Case HttpStatusCode.RequestUriTooLong
                    GetHTTPStatusCodeDesc = "Request-URI Too Long"
                Case HttpStatusCode.UnsupportedMediaType
                    GetHTTPStatusCodeDesc = "Unsupported Media Type"
                Case HttpStatusCode.InternalServerError
                    GetHTTPStatusCodeDesc = "Internal Server Error"
                Case HttpStatusCode.NotImplemented
                    GetHTTPStatusCodeDesc = "Not Implemented"
                Case HttpStatusCode.BadGateway
                    GetHTTPStatusCodeDesc = "Bad Gateway"
                Case HttpStatusCode.ServiceUnavailable
                    GetHTTPStatusCodeDesc = "Service Unavailable"
                Case HttpStatusCode.GatewayTimeout
                    GetHTTPStatusCodeDesc = "Gateway Timeout"
                Case HttpStatusCode.HttpVersionNotSupported
                    GetHTTPStatusCodeDesc = "HTTP Version Not Supported"
                Case Else
                    ' Same fallback text as the verbose branch, so callers see one string for
                    ' unknown codes in either mode.
                    GetHTTPStatusCodeDesc = "Unrecognized HTTP Status Code"
            End Select

        End If

    End Function
End Class
