' A three-step wizard dialog that sends the data file of a VXdatFiles object to a cloud service.
' NextScreen drives the steps. Step 0 logs in with email and password and lists the account's
' sites. Step 1 lists the intercoms (GSMs) of the chosen site. Step 2 uploads the file. The bearer
' token from the login is shared by every later request, and siteObjects and gsmObjects hold the
' fetched lists in the same order as their combo boxes. SendRequest routes each call: with an
' empty token it posts raw bytes, and with a token it either reads JSON by GET or hands a POST to
' HttpUploadFile. Option Compare Text makes string comparisons such as method = "POST"
' case-insensitive.
Option Compare Text

Imports System.Net
Imports Newtonsoft.Json

Public Class datToCloud
    ''' <summary>
    ''' Step the Next button performs: 0 logs in and loads sites, 1 loads the GSMs of the chosen
    ''' site, 2 uploads. BuBack_Click works from NextScreen - 1.
    ''' </summary>
    Private NextScreen As Integer = 0
    ''' <summary>
    ''' Bearer token from the login reply. An empty value means not logged in, and SendRequest then
    ''' takes its login branch.
    ''' </summary>
    Private token As String = ""
    ''' <summary>
    ''' Filled in the same order as CoSites items, so CoSites.SelectedIndex indexes this list
    ''' directly.
    ''' </summary>
    Private siteObjects As List(Of cloudSites)
    ''' <summary>
    ''' Filled in the same order as CoGSMs items, so CoGSMs.SelectedIndex indexes this list
    ''' directly.
    ''' </summary>
    Private gsmObjects As List(Of cloudGSMs)
    Private dataFilePath As String
    ''' <summary>
    ''' Site details text kept so a GSM selection can show it again above the GSM details.
    ''' </summary>
    Private tempInfo As String

    ''' <summary>
    ''' Only the data file path is kept from fVXData; the upload later reads the file from that
    ''' path.
    ''' </summary>
    Public Sub New(ByRef fVXData As VXdatFiles)

        InitializeComponent()
        ' Replaces the shared resource manager on mainForm with one whose key lookups ignore case;
        ' all the labels below are looked up through it.
        mainForm.RM = New System.Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType().Assembly) With {.IgnoreCase = True}
        dataFilePath = fVXData.DataFileName
        Me.Text = mainForm.RM.GetString("UploadDatCloud", mainForm.culture)
        BuNext.Text = mainForm.RM.GetString("BuNext", mainForm.culture)
        BuBack.Text = mainForm.RM.GetString("back", mainForm.culture)
        BuCancel.Text = mainForm.RM.GetString("BuCancel", mainForm.culture)
        LaEmail.Text = mainForm.RM.GetString("email", mainForm.culture)
        LaPassword.Text = mainForm.RM.GetString("password", mainForm.culture)
        LaPrompt.Text = mainForm.RM.GetString("LaPrompt1", mainForm.culture)

    End Sub

    Private Sub BuNext_Click(sender As Object, e As EventArgs) Handles BuNext.Click
        Me.Cursor = Cursors.WaitCursor

        Select Case NextScreen
            Case 0
                ' Trim makes whitespace-only input count as empty; the wizard stays on step 0 and
                ' the cursor is restored before leaving.
                If Trim(TBEmail.Text) = "" Or Trim(TBPassword.Text) = "" Then
                    MsgBox(mainForm.RM.GetString("emailPassword", mainForm.culture), MsgBoxStyle.Information, "Error")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                getSites()
            Case 1
                getGSMs()
                ' getGSMs sets NextScreen to 2 only when the list loaded, so Next stays off until
                ' an intercom is picked in CoGSMs_SelectedIndexChanged.
                If NextScreen = 2 Then BuNext.Enabled = False
            Case 2
                ' Disabled before the upload so a second click can't start another; uploadData
                ' turns it back on when done or declined.
                BuNext.Enabled = False
                uploadData()
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BuBack_Click(sender As Object, e As EventArgs) Handles BuBack.Click
        Me.Cursor = Cursors.WaitCursor

        ' From step 1 this returns to the login form (case 0), and from step 2 to the site choice
        ' (case 1). At step 0 the value is -1, which matches no case, so nothing changes.
        Select Case NextScreen - 1
            Case 0
                BuBack.Enabled = False
                NextScreen = 0
                LaEmail.Text = mainForm.RM.GetString("email", mainForm.culture)
                LaPassword.Text = mainForm.RM.GetString("password", mainForm.culture)
                LaPassword.Visible = True
                TBEmail.Visible = True
                TBPassword.Visible = True
                CoSites.Visible = False
                LaPrompt.Text = mainForm.RM.GetString("LaPrompt1", mainForm.culture)
                LaInfo.Text = ""
                ' Clearing the token makes the next getSites log in again through SendRequest's
                ' login branch.
                token = ""
                BuNext.Enabled = True
            Case 1
                NextScreen = 1
                LaPassword.Visible = False
                CoGSMs.Visible = False
                CoSites.Enabled = True
                ' With no selection, CoSites_SelectedIndexChanged ignores the change and Next
                ' stays disabled until a site is picked again.
                CoSites.SelectedIndex = -1
                LaPrompt.Text = mainForm.RM.GetString("chooseSite", mainForm.culture)
                LaInfo.Text = ""
                BuNext.Enabled = False
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BuCancel_Click(sender As Object, e As EventArgs) Handles BuCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Logs in by posting the credentials as JSON to CloudLoginUrl, then fetches the site list with
    ''' the returned token and fills CoSites. Any failure leaves the form on step 0.
    ''' </summary>
    Private Sub getSites()
        Dim credentials As New UserCred
        credentials.Email = Trim(TBEmail.Text)
        credentials.Password = Trim(TBPassword.Text)
        Dim jsoncred As String = JsonConvert.SerializeObject(credentials)
        ' Template for DeserializeAnonymousType; only the token property is read from the login
        ' reply.
        Dim LoginResponseObj = New With {.token = ""}
        Dim dataBytes() As Byte

        Dim uri1st As New Uri(My.Settings.CloudLoginUrl)
        dataBytes = System.Text.Encoding.UTF8.GetBytes(jsoncred)


        Dim response As String = SendRequest(uri1st, dataBytes, "application/json", "POST", token)
        ' SendRequest returns "" on failure, and in VB "" = Nothing is True, so an empty reply
        ' ends the step.
        If response = Nothing Then
            Exit Sub
        End If

        Dim loginResult = JsonConvert.DeserializeAnonymousType(response, LoginResponseObj)
        token = loginResult.token
        ' A reply with a missing or empty token also ends here, leaving the wizard on the login
        ' screen.
        If token = "" Then
            Exit Sub
        End If

        Dim uri2nd As New Uri(My.Settings.CloudSitesUrl)

        ' With a token set, the GET branch of SendRequest sends the bearer header and a
        ' zero-length body; dataBytes is not written.
        response = SendRequest(uri2nd, dataBytes, "application/json", "GET", token)
        If response = Nothing Then
            ' The token is cleared so a retry logs in again instead of reusing it.
            token = ""
            Exit Sub
        End If

        siteObjects = JsonConvert.DeserializeObject(Of List(Of cloudSites))(response)


        CoSites.Items.Clear()
        CoSites.Text = ""
        ' Items are added in list order, so a combo index equals the siteObjects index used by
        ' getGSMs, SendRequest and CoSites_SelectedIndexChanged.
        For i As Integer = 0 To siteObjects.Count - 1
            CoSites.Items.Add(siteObjects(i).siteName)
        Next

        LaEmail.Text = mainForm.RM.GetString("sites", mainForm.culture)
        TBEmail.Visible = False
        CoSites.Visible = True
        CoSites.Enabled = True
        LaPassword.Visible = False
        TBPassword.Visible = False
        LaPrompt.Text = mainForm.RM.GetString("chooseSite", mainForm.culture)
        NextScreen = 1
        ' Next stays off until a site is chosen; CoSites_SelectedIndexChanged enables it.
        BuNext.Enabled = False
        BuBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Requests the GSM list for the selected site and fills CoGSMs. NextScreen moves to 2 only
    ''' when a reply arrives.
    ''' </summary>
    Private Sub getGSMs()
        Dim gsmResponse As String
        Dim dataBytes() As Byte

        ' Only fills the parameter; the GET branch of SendRequest does not send these bytes.
        dataBytes = New Byte() {0, 0}

        If Trim(CoSites.Text) = "" And CoSites.SelectedIndex >= 0 Then
            MsgBox(mainForm.RM.GetString("chooseaSite", mainForm.culture))
            Exit Sub
        End If

        ' SelectedIndex is at least 0 here because Next is enabled only after a site selection.
        Dim siteId As Integer = siteObjects(CoSites.SelectedIndex).id
        Dim siteIdString As String = siteId.ToString


        ' The site id is appended to the CloudGsmsUrl setting as text; for example, id 42 adds
        ' "42" to the end of the configured URL.
        Dim gsmUri As New Uri(My.Settings.CloudGsmsUrl + siteIdString)
        gsmResponse = SendRequest(gsmUri, dataBytes, "application/json", "GET", token)
        If gsmResponse = Nothing Then
            Exit Sub
        End If

        gsmObjects = JsonConvert.DeserializeObject(Of List(Of cloudGSMs))(gsmResponse)

        CoGSMs.Items.Clear()
        CoGSMs.Text = ""

        For i As Integer = 0 To gsmObjects.Count - 1
            CoGSMs.Items.Add(gsmObjects(i).gsmName)
        Next

        LaPassword.Text = mainForm.RM.GetString("intercoms", mainForm.culture)
        LaPassword.Visible = True
        ' Locks the site while its GSMs are listed; case 1 of BuBack_Click unlocks it.
        CoSites.Enabled = False
        CoGSMs.Visible = True

        LaPrompt.Text = mainForm.RM.GetString("chooseIntercom", mainForm.culture)

        NextScreen = 2
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then uploads through SendRequest. Whatever the outcome, it resets the
    ''' form to the login step.
    ''' </summary>
    Private Sub uploadData()
        Dim jsonstring As String = ""
        Dim response As String
        Dim dataBytes() As Byte

        Dim result = MessageBox.Show(mainForm.RM.GetString("warningCloudUpload", mainForm.culture), mainForm.RM.GetString("FenmenexGSMIntercom", mainForm.culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Declining keeps the wizard on step 2 and turns Next back on.
        If result = Windows.Forms.DialogResult.No Then
            BuNext.Enabled = True
            Exit Sub
        End If

        Dim uploadUri As New Uri(My.Settings.CloudUploadUrl)

        ' With a token set, the POST branch of SendRequest does not send these bytes; it streams
        ' the file at dataFilePath instead.
        dataBytes = System.Text.Encoding.UTF8.GetBytes(jsonstring)

        response = SendRequest(uploadUri, dataBytes, "multipart/form-data", "POST", token)

        ' The upload result is reported inside SendRequest and HttpUploadFile. From here the form
        ' resets: the token is cleared so the next round logs in again, and the password is
        ' blanked while the email stays.
        token = ""
        CoSites.Items.Clear()
        CoSites.Visible = False
        CoGSMs.Items.Clear()
        CoGSMs.Visible = False

        LaEmail.Text = mainForm.RM.GetString("email", mainForm.culture)
        LaPassword.Text = mainForm.RM.GetString("password", mainForm.culture)
        TBEmail.Visible = True
        TBPassword.Visible = True
        TBPassword.Text = ""
        BuBack.Enabled = False
        BuNext.Enabled = True
        LaInfo.Text = ""
        LaPrompt.Text = mainForm.RM.GetString("LaPrompt1", mainForm.culture)
        NextScreen = 0

    End Sub


    ''' <summary>
    ''' Returns the response body text, or "" when a request fails after showing the error in a
    ''' message box. An empty token means a login POST of dataBytes. Otherwise a POST uploads the
    ''' data file and returns "", and a GET reads JSON with the bearer token.
    ''' </summary>
    Private Function SendRequest(ByVal requestUri As Uri, dataBytes() As Byte, contentType As String, method As String, token As String) As String
        Dim request As System.Net.WebRequest
        Dim response As String = ""
        'if token is empty then we need to login
        If token = "" Then
            Try
                'create request from uri and set header data
                request = Net.WebRequest.Create(requestUri)
                ' ContentLength must be set before the request stream is opened and written.
                request.ContentLength = dataBytes.Length
                request.ContentType = contentType
                request.Method = method
                ' Timeout is in milliseconds: 20000 means 20 seconds.
                request.Timeout = 20000
                'write data to response
                Using requestStream = request.GetRequestStream

                    requestStream.Write(dataBytes, 0, dataBytes.Length)
                    requestStream.Close()
                    'read response
                    Using responseStream = request.GetResponse().GetResponseStream()

                        Using reader As New System.IO.StreamReader(responseStream)
                            response = reader.ReadToEnd()
                        End Using
                    End Using
                End Using
            Catch ex As System.Net.WebException
                ' Only WebException is caught here. The message appends the incorrect-credentials
                ' text, and response stays "".
                MsgBox(ex.Message.ToString + " " + mainForm.RM.GetString("userorPassIncorrect", mainForm.culture))
            End Try


        Else
            'not logging in
            If method = "POST" Then


                ' Reads the current site and GSM selections; both are at least 0 at step 2 because
                ' Next is enabled only after a GSM is chosen.
                Dim siteId As Integer = siteObjects(CoSites.SelectedIndex).id
                Dim siteIdString As String = siteId.ToString
                Dim gsmId As Integer = gsmObjects(CoGSMs.SelectedIndex).id
                Dim gsmIdString As String = gsmId.ToString

                Dim formParameters As New System.Collections.Specialized.NameValueCollection()
                formParameters.Add("siteId", siteIdString)
                formParameters.Add("gsmId", gsmIdString)
                ' Success is shown to the user here; this branch still returns "".
                Dim uploadStatus As Boolean = HttpUploadFile(requestUri.ToString(), dataFilePath, "file", contentType, formParameters)
                If uploadStatus = True Then
                    MsgBox(mainForm.RM.GetString("cloudUploadOK", mainForm.culture), MsgBoxStyle.Information, "OK")
                End If

            ElseIf method = "GET" Then

                Try
                    ' The Authorization header carries the token from the login as a bearer
                    ' credential.
                    request = TryCast(Net.WebRequest.Create(requestUri), HttpWebRequest)
                    request.ContentType = contentType
                    request.Method = method
                    request.Headers.Add(HttpRequestHeader.Authorization, "Bearer " + token)
                    request.ContentLength = 0
                    request.Timeout = 20000
                    'read response
                    Using respnse As HttpWebResponse = TryCast(request.GetResponse, HttpWebResponse)
                        Using reader As New System.IO.StreamReader(respnse.GetResponseStream)
                            response = reader.ReadToEnd()
                        End Using
                    End Using
                Catch ex As Exception
                    ' Any exception is shown, and response stays "", so getSites and getGSMs stop.
                    MsgBox(ex.Message.ToString)
                End Try
            End If


        End If

        Return response

    End Function

    ''' <summary>
    ''' Lists each non-blank contact and address field of the selected site, one per line. For
    ''' example, contactName "A" and town "B" with the rest blank gives "A" &amp; vbCrLf &amp; "B"
    ''' &amp; vbCrLf. The text is saved in tempInfo.
    ''' </summary>
    Private Sub CoSites_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSites.SelectedIndexChanged
        ' -1 occurs when the list is cleared or reset by Back; it is ignored so Next is not
        ' enabled.
        If CoSites.SelectedIndex <> -1 Then
            LaInfo.Text = ""
            If Trim(siteObjects(CoSites.SelectedIndex).contactName.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).contactName.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).contactNumber.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).contactNumber.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).contactEmail.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).contactEmail.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).addressLine1.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).addressLine1.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).addressLine2.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).addressLine2.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).town.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).town.ToString + vbCrLf
            End If
            If Trim(siteObjects(CoSites.SelectedIndex).postcode.ToString) <> "" Then
                LaInfo.Text = LaInfo.Text + siteObjects(CoSites.SelectedIndex).postcode.ToString + vbCrLf
            End If
            BuNext.Enabled = True
            tempInfo = LaInfo.Text
        End If
    End Sub

    Private Sub CoGSMs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoGSMs.SelectedIndexChanged
        If CoGSMs.SelectedIndex <> -1 Then
            ' Starts from the saved site text plus a blank line, then adds the model and telephone
            ' number.
            LaInfo.Text = tempInfo + vbCrLf
            LaInfo.Text = LaInfo.Text + mainForm.RM.GetString("type", mainForm.culture) + gsmObjects(CoGSMs.SelectedIndex).model.ToString + vbCrLf
            LaInfo.Text = LaInfo.Text + mainForm.RM.GetString("sim", mainForm.culture) + gsmObjects(CoGSMs.SelectedIndex).telephoneNum.ToString + vbCrLf
            BuNext.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a multipart/form-data body by hand: a part for each entry in otherParameters, then
    ''' the file part, then the closing boundary. The return is untyped and holds a Boolean that is
    ''' True only on an HTTP 200 reply.
    ''' </summary>
    Private Function HttpUploadFile(ByVal requestUri As String, ByVal filePath As String, ByVal fileParameterName As String, ByVal contentType As String, ByVal otherParameters As Collections.Specialized.NameValueCollection)
        Dim result As Boolean = False
        ' Current ticks in hex make the boundary differ on each call.
        Dim boundary As String = "---------------------------" & DateTime.Now.Ticks.ToString("x")
        Dim newLine As String = System.Environment.NewLine
        ' Each boundary starts with a newline, so parts are separated by newline, "--", boundary,
        ' newline.
        Dim boundaryBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(newLine & "--" & boundary & newLine)
        Dim request As HttpWebRequest = WebRequest.Create(requestUri)
        request.ContentType = "multipart/form-data; boundary=" & boundary
        request.Method = "POST"
        request.KeepAlive = True
        request.Headers.Add(HttpRequestHeader.Authorization, "Bearer " + token)
        ' Default Windows credentials are attached as well as the bearer header.
        request.Credentials = System.Net.CredentialCache.DefaultCredentials
        request.Timeout = 30000
        Try
        Using requestStream As System.IO.Stream = request.GetRequestStream()
            ' Form field layout: the name in quotes, a blank line, then the value.
            Dim formDataTemplate As String = "Content-Disposition: form-data; name=""{0}""{1}{1}{2}"
            For Each key As String In otherParameters.Keys
                requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
                Dim formItem As String = String.Format(formDataTemplate, key, newLine, otherParameters(key))
                Dim formItemBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(formItem)
                requestStream.Write(formItemBytes, 0, formItemBytes.Length)
            Next key
            requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
            Dim headerTemplate As String = "Content-Disposition: form-data; name=""{0}""; filename=""{1}""{2}" & "Content-Type: {3}{2}{2}"
            ' The filename sent is filePath exactly as given.
            Dim header As String = String.Format(headerTemplate, fileParameterName, filePath, newLine, contentType)
            Dim headerBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(header)
            requestStream.Write(headerBytes, 0, headerBytes.Length)
            Using fileStream As New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read)
                ' In VB the array bound is the upper index, so this array holds 4097 bytes.
                Dim chunk As Byte() = New Byte(4096) {}
                Dim bytesRead As Int32 = fileStream.Read(chunk, 0, chunk.Length)
                ' Copies until Read returns 0 at the end of the file; each write sends only the
                ' bytes actually read.
                Do While (bytesRead > 0)
                    requestStream.Write(chunk, 0, bytesRead)
                    bytesRead = fileStream.Read(chunk, 0, chunk.Length)
                Loop
            End Using
            ' A boundary followed by "--" marks the end of the multipart body.
            Dim trailer As Byte() = System.Text.Encoding.ASCII.GetBytes(newLine & "--" & boundary & "--" & newLine)
            requestStream.Write(trailer, 0, trailer.Length)
        End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failure while writing the body returns False without asking for a response.
            Return result
        End Try
        Dim rawResponse As System.Net.WebResponse = Nothing
        Dim response As HttpWebResponse

        Try
            rawResponse = request.GetResponse()
            Using sr As New System.IO.StreamReader(rawResponse.GetResponseStream())
                Dim responseText As String = sr.ReadToEnd()
                Debug.Write(responseText)
            End Using
            response = request.GetResponse
            ' Only status 200 counts as success; any other status is shown and the result stays
            ' False.
            If response.StatusCode = Net.HttpStatusCode.OK Then
                result = True
            Else
                MsgBox(response.StatusCode & " " & response.StatusDescription)
            End If
        Catch webEx As System.Net.WebException


            ' For HTTP error codes, the WebException carries the server response, whose status is
            ' shown. Network failures carry no response, so only the message is shown.
            rawResponse = webEx.Response
            If Not rawResponse Is Nothing Then
                Using errorReader As New System.IO.StreamReader(rawResponse.GetResponseStream())
                    Try
                        Dim responseText As String = errorReader.ReadToEnd()
                        response = TryCast(rawResponse, HttpWebResponse)
                        MsgBox(response.StatusCode & " " & response.StatusDescription)
                    Catch ex As Exception
                        MsgBox(webEx.Message.ToString + "    " + "Unable to upload file, please check with Fenmenex technical support", MsgBoxStyle.OkCancel, "Error")
                    End Try
                End Using
                rawResponse.Close()
                result = False
            Else
                MsgBox(webEx.Message)
            End If
        Finally
            request = Nothing
        End Try
        Return result
    End Function

End Class
