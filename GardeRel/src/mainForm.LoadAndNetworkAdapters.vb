' Runs the form's startup sequence and looks up the machine's network addresses. The Load handler
' shows a splash screen, checks for updates, detects serial ports, fills the filter range combo
' boxes by device type, and ends with getAdapters. getAdapters lists the usable IPv4 adapters,
' downloads the public IP and shows the first local IPv4 address. Picking an adapter sends a raw
' HTTP request out through that adapter and shows the IP found in the reply. pubIp and the
' LaPublicIP and LaLocalIP labels are shared between these paths, and Option Compare Text makes
' all the string comparisons below ignore case.
Option Compare Text

Imports Newtonsoft.Json
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO
Imports System.IO.Ports
Imports System.Text.RegularExpressions
Imports HidLibrary
Imports Microsoft.VisualBasic.Devices
Imports System.Security.AccessControl
Imports System.Net
Imports System.Net.Mail
Imports System.Net.NetworkInformation

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by getAdapters from the download and by the adapter handler from a regex match. It is
    ''' cleared before the download, so a failed download leaves it Nothing.
    ''' </summary>
    Private pubIp As String 'Public IP

    ''' <summary>
    ''' The splash stays up until every slow step, including getAdapters, has finished. Each
    ''' DoEvents lets the new status text paint before the blocking call that follows it.
    ''' </summary>
    Private Sub mainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim vxSplashScreen1 As New VXSplashScreen1 'Splash Screen
        vxSplashScreen1.Show()
        vxSplashScreen1.Refresh()

        fVXSerial.InfoStatus = Me.RM.GetString("CheckingForUpdates", Me.culture)
        My.Application.DoEvents()

        checkUpdates()

        fVXSerial.InfoStatus = Me.RM.GetString("CheckingForConnected", Me.culture)
        My.Application.DoEvents()

        'Update COM ports
        CommRefresh()
        portsComboBox.Text = ""
        commDetect()

        'Move the mobile led labels to the image
        mobileDigLabelD.Parent = mobilePictureBox
        mobileDigLabelE.Parent = mobilePictureBox
        ' After re-parenting, the location has to be relative to the picture box. A label at
        ' (120,80) over a picture box at (100,50) becomes (20,30), which is the same spot on
        ' screen.
        Dim IX As Integer = mobileDigLabelD.Location.X
        Dim IY As Integer = mobileDigLabelD.Location.Y
        mobileDigLabelD.Location = New Point((IX - mobilePictureBox.Location.X), (IY - mobilePictureBox.Location.Y))
        IX = mobileDigLabelE.Location.X
        IY = mobileDigLabelE.Location.Y
        mobileDigLabelE.Location = New Point((IX - mobilePictureBox.Location.X), (IY - mobilePictureBox.Location.Y))

        fVXDatFiles.clearListForDatFile()

        PopulateListWithDefaults()

        'Update combo boxes for filtering
        ToolStripComboBoxFromRange.Items.Clear()
        ToolStripComboBoxTooRange.Items.Clear()
        ' Every device type gets 0 to 499. The checks below extend this to 749 for VXI and VXN
        ' (750 items) and to 999 for the other listed types (1000 items).
        For I = 0 To 499
            ToolStripComboBoxFromRange.Items.Add(CStr(I))
            ToolStripComboBoxTooRange.Items.Add(CStr(I))
        Next

        If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            For I = 500 To 749
                ToolStripComboBoxFromRange.Items.Add(CStr(I))
                ToolStripComboBoxTooRange.Items.Add(CStr(I))
            Next
        End If
        If fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            For I = 500 To 999
                ToolStripComboBoxFromRange.Items.Add(CStr(I))
                ToolStripComboBoxTooRange.Items.Add(CStr(I))
            Next
        End If
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
            For I = 500 To 999
                ToolStripComboBoxFromRange.Items.Add(CStr(I))
                ToolStripComboBoxTooRange.Items.Add(CStr(I))
            Next
        End If

        ' Index 100 is always valid because at least 500 items exist, so the default filter range
        ' is 0 to 100.
        ToolStripComboBoxFromRange.SelectedIndex = 0
        ToolStripComboBoxTooRange.SelectedIndex = 100
        fVXDatFiles.FlagSaveRequired = False 'reset back to false, to handle the validations part way through the forms loading which will disable the checkbox flags and set the save required flag to true

        'Update recent list (with nothing)
        UpdateRecentList("")

        getAdapters()

        vxSplashScreen1.Dispose()
    End Sub


    ''' <summary>
    ''' Any exception inside the Try is swallowed. A failed public IP download therefore skips the
    ''' local IP step, and the label keeps its old text.
    ''' </summary>
    Function getAdapters() As Integer
        'local IP
        Dim ipe As IPAddress

        Try
            Me.Cursor = Cursors.WaitCursor
            'Full available network adapters of machine 
            CBInterfaces.Items.Clear()
            Dim AllNetworkCards() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()
            For Each tempEachLoopVar_OnetworkCard As NetworkInterface In AllNetworkCards
                Dim OnetworkCard As NetworkInterface = tempEachLoopVar_OnetworkCard
                Dim yourElement As New NetworkAdapter(OnetworkCard)
                ' Adapters without an IPv4 address are skipped. The three-character prefix test
                ' also drops addresses starting with 169 (link-local) or 127 (loopback).
                If Not Trim(yourElement.IPv4Address) = "" Then
                    If Not Mid(yourElement.IPv4Address, 1, 3) = "169" And Not Mid(yourElement.IPv4Address, 1, 3) = "127" Then
                        CBInterfaces.Items.Add(yourElement)
                    End If
                End If
            Next

            Dim client As New WebClient()
            ' With no proxy and NoCacheNoStore, the request goes out directly and gets a fresh
            ' answer instead of a cached address.
            client.Proxy = Nothing
            client.CachePolicy = New Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.NoCacheNoStore)

            pubIp = Nothing 'Set to nothing so we can check if an error has occured
            'Get the public facing IP
            pubIp = client.DownloadString(My.Settings.PublicIpUrl)
            LaPublicIP.Text = pubIp

            'Local IP
            Dim strHostName As String
            ' Finds the Host Name, sends it to strHostName using the 
            ' GetHostName function of the DNS namespace
            strHostName = System.Net.Dns.GetHostName()
            ' Finds the Private IP Address and shows it
            Dim currentHostEntry As IPHostEntry = Dns.GetHostEntry(strHostName)
            ' Only the first IPv4 entry is shown. If the host has no IPv4 address, LaLocalIP keeps
            ' its previous text.
            For Each tempEachLoopVar_ipe As IPAddress In currentHostEntry.AddressList
                ipe = tempEachLoopVar_ipe
                If ipe.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                    LaLocalIP.Text = ipe.ToString()
                    Exit For
                End If
            Next

        Catch ex As Exception

        End Try

        ' This sits outside the Try, so the cursor is reset whether or not the lookup failed.
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Binding the socket to the chosen adapter's address makes the request to AdapterIpUrl leave
    ''' through that adapter. The reply's IP is then shown as the public IP. A missing selection or
    ''' any failure is swallowed by the outer Catch.
    ''' </summary>
    Private Sub CBInterfaces_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBInterfaces.SelectedIndexChanged
        Try
            Dim item As NetworkAdapter = TryCast(CBInterfaces.SelectedItem, NetworkAdapter)
            LaLocalIP.Text = item.IPv4Address

            Dim iUri As New Uri(My.Settings.AdapterIpUrl)
            Dim iHost = iUri.Host
            Dim he As System.Net.IPHostEntry = Dns.GetHostEntry(iHost)
            ' The first resolved address is used. Uri.Port supplies the scheme default when the
            ' URL names no port, for example 80 for http.
            Dim ipEP As System.Net.IPEndPoint = New System.Net.IPEndPoint(he.AddressList.First(), iUri.Port)

            Using sock As New System.Net.Sockets.Socket(he.AddressList.First().AddressFamily, System.Net.Sockets.SocketType.Stream,
                       System.Net.Sockets.ProtocolType.Tcp)

                ' Port 0 lets the operating system pick a free local port.
                sock.Bind(New Net.IPEndPoint(item.IPv4AddressLong, 0))

                Dim wait = 5000

                Try
                    Dim iar = sock.BeginConnect(ipEP, Nothing, Nothing)
                    ' This waits up to 5000 ms. On timeout EndConnect is skipped, and the Send
                    ' below fails on the unconnected socket and ends up in the outer Catch.
                    If iar.AsyncWaitHandle.WaitOne(wait, True) Then
                        sock.EndConnect(iar)
                    End If
                Catch se As System.Net.Sockets.SocketException
                    'Throws 2 exceptions on my test environment just because of a not stable internet connection
                End Try

                ' A minimal HTTP/1.1 GET. The empty CRLF line at the end marks the end of the
                ' headers.
                Dim HTTPGETFormat =
                        "GET / HTTP/1.1" & Chr(13) & Chr(10) &
                        "Host: " & iHost & Chr(13) & Chr(10) &
                        "Accept: text/html" & Chr(13) & Chr(10) &
                        "Content-Length: 0" & Chr(13) & Chr(10) &
                        "User-Agent: Mozilla/5.0" & Chr(13) & Chr(10) & Chr(13) & Chr(10)

                Dim dBuf = System.Text.Encoding.UTF8.GetBytes(HTTPGETFormat)
                Dim rBuf = New Byte(1023) {}
                Dim xSize As Integer

                ' If there are any internet service providers interfering, you can simply change the http communication here

                sock.ReceiveTimeout = wait

                sock.Send(dBuf, dBuf.Length, Net.Sockets.SocketFlags.None)

                Try
                    Using ms As New MemoryStream()
                        ' A full 1024-byte read is taken to mean more data follows. For example,
                        ' reads of 1024, 1024 and 452 bytes stop after the third. A reply that is
                        ' an exact multiple of 1024 blocks until the 5000 ms ReceiveTimeout, and
                        ' the resulting exception is caught below.
                        Do While True
                            xSize = sock.Receive(rBuf, rBuf.Length, Net.Sockets.SocketFlags.None)
                            ms.Write(rBuf, 0, xSize)
                            If xSize <> rBuf.Length Then Exit Do
                            System.Threading.Thread.Sleep(10)
                        Loop

                        Dim xRes = System.Text.Encoding.UTF8.GetString(ms.ToArray())
                        Dim xExpression As String
                        'IPv4
                        xExpression = "\b\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}\b"

                        Dim xmch As MatchCollection
                        xmch = Regex.Matches(xRes, xExpression)

                        If xmch.Count > 0 Then
                            ' The last match in the whole response, headers included, is used as
                            ' the public IP.
                            Dim xIP = xmch((xmch.Count - 1)).Value

                            LaPublicIP.Text = xIP
                            pubIp = xIP
                        End If

                    End Using

                Catch se As System.Net.Sockets.SocketException
                    'Throws 2 exceptions on my test environment just because of a not stable internet connection
                End Try

                sock.Close()

            End Using


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the adapter list and fetches the public and local IPs again.
    ''' </summary>
    Private Sub LaPrimNICRefresh_Click(sender As Object, e As EventArgs) Handles LaPrimNICRefresh.Click
        getAdapters()
    End Sub
End Class
