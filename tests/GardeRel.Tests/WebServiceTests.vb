Imports System.Net
Imports System.Reflection
Imports GardeRel

' The web jobs (cloud upload, connection test, update check, public IP) against the web service
' stand-in (stubs/web, built beside the tests as WebService.exe) on a free loopback port.
Public Class WebServiceTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random temp folder, and Dispose deletes it, so site files
    ''' and uploads from one test never reach the next.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Web As Process
    ''' <summary>
    ''' Form and Settings are the shared default instances; Dispose sets the default form to Nothing
    ''' so the next test builds a fresh one.
    ''' </summary>
    Private ReadOnly Form As mainForm = Global.GardeRel.My.MyProject.Forms.mainForm
    Private ReadOnly Settings As Global.GardeRel.My.MySettings = Global.GardeRel.My.MySettings.Default

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "uploads"))
        ' The JSON seeds the web process with one user, one site with id 7 and one GSM with id 71,
        ' which is why the upload test looks for the file under uploads/7/71.
        File.WriteAllText(Path.Combine(Folder, "web.json"),
            "{""version"": ""99.0.0.0"", ""users"": [{""Email"": ""ann@site.test"", ""Password"": ""door1234""}]," &
            " ""sites"": [{""id"": 7, ""siteName"": ""Park House"", ""addressLine1"": ""1 Park Road"", ""addressLine2"": """"," &
            " ""town"": ""Leeds"", ""postcode"": ""LS1 1AA"", ""contactName"": ""Ann"", ""contactNumber"": """", ""contactEmail"": """"," &
            " ""gsms"": [{""id"": 71, ""model"": ""GSM4K"", ""gsmName"": ""Front gate"", ""telephoneNum"": ""07700900071""}]}]}")
        ' Binding to port 0 lets the system pick a free loopback port; the listener is stopped at
        ' once so the web process can bind that port.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' Arguments go as the exe path, the port, the JSON path and the uploads folder, each path
        ' in quotes in case it holds spaces.
        Web = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebService.exe"), port,
            Path.Combine(Folder, "web.json"), Path.Combine(Folder, "uploads"))) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the web process writes its first line, so no test sends a request before
        ' the process is listening.
        Web.StandardOutput.ReadLine()
        Dim url = "http://127.0.0.1:" & port & "/"
        ' Every URL the program uses is pointed at the loopback server for this test.
        Settings("CloudLoginUrl") = url & "api/v1/dat/login"
        Settings("CloudSitesUrl") = url & "api/v1/dat/sites"
        Settings("CloudGsmsUrl") = url & "api/v1/dat/gsms/"
        Settings("CloudUploadUrl") = url & "api/v1/dat/upload"
        Settings("InternetCheckUrl") = url
        Settings("UpdateVersionUrl") = url & "LatestSoftware/GSMSK/version.txt"
        Settings("PublicIpUrl") = url
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The connection test has already killed the process, hence the check; waiting for exit
        ' first keeps the process from holding files in the folder being deleted.
        If Not Web.HasExited Then Web.Kill()
        Web.WaitForExit()
        Directory.Delete(Folder, True)
        Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
    End Sub

    ' Answers every dialog that the action shows (Mono's message box is a form too) and returns
    ' what each showed: the form's type and, for a message box, its text.
    Private Shared Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        ' A WinForms timer still ticks inside a modal dialog's message loop, so it can answer
        ' dialogs while the action is blocked in ShowDialog.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' ToList takes a copy because setting DialogResult closes the form and changes
                ' OpenForms during the loop.
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    ' A form with a msgbox_text field reports that text; any other form reports
                    ' its title.
                    shown.Add(f.GetType().Name & ": " & If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    f.DialogResult = answer
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Finally stops the timer even if the action throws, so no later test has its dialogs
            ' answered.
            timer.Stop()
            timer.Dispose()
        End Try
        Return shown
    End Function

    Private Shared Sub Run(target As Object, name As String)
        ' Calls the private click handler with no sender and empty args, as a button click would.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    Private Function SavedSite() As String
        ' Gives the form a small saved data file, so the cloud upload has something to send.
        Dim file = Path.Combine(Folder, "site.dat")
        IO.File.WriteAllText(file, "site data" & vbCrLf)
        Form.fVXDatFiles.DataFileName = file
        Return file
    End Function

    <Fact>
    Public Sub ConnectionTestOpensCloudDialogOnlyWhenTheCheckAnswers()
        SavedSite()
        ' With the server up, the menu opens the upload dialog; Cancel closes it and nothing else
        ' appears.
        Dim shown = Answering(DialogResult.Cancel, Sub() Form.datCloudMenuItem.PerformClick())
        Assert.Equal({"datToCloud: " & Form.RM.GetString("UploadDatCloud", Form.culture)}, shown)

        Settings("InternetCheckUrl") = Settings.CloudLoginUrl.Replace("/api/v1/dat/login", ":1/")
        Web.Kill()
        shown = Answering(DialogResult.OK, Sub() Form.datCloudMenuItem.PerformClick())
        Assert.Equal({"MessageBoxForm: " & Form.RM.GetString("connectToInternet", Form.culture)}, shown)
    End Sub

    <Fact>
    Public Sub LoginWithWrongPasswordIsRefused()
        Dim dialog As New datToCloud(Form.fVXDatFiles)
        dialog.TBEmail.Text = "ann@site.test"
        dialog.TBPassword.Text = "door4321"
        ' A wrong password should bring one message box that shows both the 401 status and the
        ' localized error, and no sites should be loaded.
        Dim shown = Answering(DialogResult.OK, Sub() Run(dialog, "BuNext_Click"))
        Assert.Single(shown)
        Assert.Contains("401", shown(0))
        Assert.Contains(Form.RM.GetString("userorPassIncorrect", Form.culture), shown(0))
        Assert.Empty(dialog.CoSites.Items)
    End Sub

    <Fact>
    Public Sub LoginListsSitesAndGsmsAndUploadLandsUnderSiteAndGsm()
        Dim file = SavedSite()
        Dim dialog As New datToCloud(Form.fVXDatFiles)
        dialog.TBEmail.Text = "ann@site.test"
        dialog.TBPassword.Text = "door1234"
        Dim sites, gsms As String()
        ' Three clicks walk the wizard: logging in fills the sites, choosing a site fills the
        ' GSMs, and the third asks for confirmation (answered Yes) and uploads.
        Dim shown = Answering(DialogResult.Yes,
            Sub()
                Run(dialog, "BuNext_Click")
                sites = dialog.CoSites.Items.Cast(Of String)().ToArray()
                dialog.CoSites.SelectedIndex = 0
                Run(dialog, "BuNext_Click")
                gsms = dialog.CoGSMs.Items.Cast(Of String)().ToArray()
                dialog.CoGSMs.SelectedIndex = 0
                Run(dialog, "BuNext_Click")
            End Sub)

        Assert.Equal({"Park House"}, sites)
        Assert.Equal({"Front gate"}, gsms)
        Assert.Equal({"MessageBoxForm: " & Form.RM.GetString("warningCloudUpload", Form.culture),
                      "MessageBoxForm: " & Form.RM.GetString("cloudUploadOK", Form.culture)}, shown)
        ' The server stores the upload under the site id and then the GSM id.
        Assert.Equal(IO.File.ReadAllText(file), IO.File.ReadAllText(Path.Combine(Folder, "uploads", "7", "71", "site.dat")))
    End Sub

    <Fact>
    Public Sub UploadOfASiteFileThatIsGoneSaysSoAndGoesBackToLogin()
        Dim file = SavedSite()
        Dim dialog As New datToCloud(Form.fVXDatFiles)
        dialog.TBEmail.Text = "ann@site.test"
        dialog.TBPassword.Text = "door1234"
        Dim shown = Answering(DialogResult.Yes,
            Sub()
                Run(dialog, "BuNext_Click")
                dialog.CoSites.SelectedIndex = 0
                Run(dialog, "BuNext_Click")
                dialog.CoGSMs.SelectedIndex = 0
                ' The file is deleted after the GSM is chosen, so only the upload step fails; the
                ' second box names the file and Next is enabled again.
                IO.File.Delete(file)
                Run(dialog, "BuNext_Click")
            End Sub)

        Assert.Equal(2, shown.Count)
        Assert.Equal("MessageBoxForm: " & Form.RM.GetString("warningCloudUpload", Form.culture), shown(0))
        Assert.Contains("site.dat", shown(1))
        Assert.True(dialog.BuNext.Enabled)
    End Sub

    <Fact>
    Public Sub UpdateCheckOffersTheNewerVersionTheServerNames()
        ' checkUpdates is private and is called through reflection; No turns down the offered
        ' update.
        Dim shown = Answering(DialogResult.No, Sub() Form.GetType().GetMethod("checkUpdates", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, Nothing))
        Assert.Equal({"MessageBoxForm: " & Form.RM.GetString("NewVersion", Form.culture)}, shown)
    End Sub

    <Fact>
    Public Sub PublicIpIsTheAddressTheServerSees()
        ' getAdapters fills the public IP label from PublicIpUrl, and the server answers with the
        ' caller's loopback address.
        Form.getAdapters()
        Assert.Equal("127.0.0.1", Form.LaPublicIP.Text)
    End Sub
End Class
