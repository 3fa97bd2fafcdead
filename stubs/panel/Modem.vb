' Stand-in for the panel's LTE modem module as the program reaches it: straight on the line in
' command mode (the VoLTE files form) and through the panel's diagnostics (Test Mode). It answers
' AT command lines from its own state: echo and verbose flags, signal, PDP contexts, and the list
' of modem configuration files that AT+CMCFG="LOAD",len fills (it prompts '>', then takes len
' bytes), "SELECT"/"ACTIVE" mark and "REMOVE" drops. AT+CPOF powers it down for a while.
Public Class Modem
    Public Echo As Boolean = False
    Public Verbose As Boolean = True
    Public Signal As Integer = 21
    Public Imei As String = "868000000000001"
    Public Revision As String = "LE11B08SIM7600"
    Public SimReady As Boolean = True
    Public ReadOnly Contexts As New List(Of String) From {"1,""IPV4V6"",""internet"""}
    Public ReadOnly Configs As New List(Of String) From {"ROW_Generic_3GPP", "ROW_Gen_VoLTE"}
    Public ReadOnly ConfigData As New Dictionary(Of String, Byte())
    Public Selected As String = "ROW_Generic_3GPP"
    Public Active As String = "ROW_Generic_3GPP"
    Public OffUntil As DateTime = DateTime.MinValue
    Private ReadOnly Line As New Text.StringBuilder
    Private LoadData As IO.MemoryStream
    Private LoadLength As Integer
    Private LastTaken As DateTime

    Public ReadOnly Property IsOn As Boolean
        Get
            Return DateTime.Now >= OffUntil
        End Get
    End Property

    ' Takes one byte off the line. Nothing when the byte is not the modem's (a panel frame),
    ' else what the modem says back (empty until a line or a load is complete).
    Public Function Take(frameBytesWaiting As Integer, b As Byte) As Byte()
        ' A line or a load that stops for 5 s is given up.
        If (DateTime.Now - LastTaken).TotalSeconds > 5 Then Line.Clear() : LoadData = Nothing
        LastTaken = DateTime.Now
        If LoadData IsNot Nothing Then
            LoadData.WriteByte(b)
            If LoadData.Length < LoadLength Then Return New Byte() {}
            Return Ascii(Loaded(LoadData.ToArray()))
        End If
        If Line.Length = 0 AndAlso (frameBytesWaiting > 0 OrElse (b <> 65 AndAlso b <> 97)) Then Return Nothing
        If b = 13 Then
            Dim said = Command(Line.ToString())
            Line.Clear()
            Return Ascii(said)
        End If
        If b <> 10 Then Line.Append(ChrW(b))
        Return New Byte() {}
    End Function

    ' One command line, the answer as the modem gives it (nothing while it is off).
    Public Function Command(text As String) As String
        If Not IsOn Then Return ""
        Dim said As String = If(Echo, text & vbCr, "")
        Dim up = UCase(Trim(text))
        If Not up.StartsWith("AT") Then Return said
        Dim cmd = up.Substring(2)
        Dim arg As String = ""
        Dim eq = cmd.IndexOf("="c)
        If eq >= 0 Then arg = Trim(text).Substring(2 + eq + 1) : cmd = cmd.Substring(0, eq + 1)
        Dim lines As New List(Of String)
        Dim ok As Boolean = True
        Select Case cmd
            Case "", "&F", "Z" : Echo = If(cmd = "", Echo, False)
            Case "E0", "E1" : Echo = (cmd = "E1")
            Case "V0", "V1" : Verbose = (cmd = "V1")
            Case "I", "+SIMCOMATI"
                lines.Add("Manufacturer: stand-in LTE module")
                lines.Add("Revision: " & Revision)
                lines.Add("IMEI: " & Imei)
            Case "+CGMR" : lines.Add("+CGMR: " & Revision)
            Case "+CGSN" : lines.Add(Imei)
            Case "+CSQ" : lines.Add("+CSQ: " & Signal & ",99")
            Case "+CPIN?" : If SimReady Then lines.Add("+CPIN: READY") Else ok = False
            Case "#QSS?" : lines.Add("#QSS: 0," & If(SimReady, 1, 0))
            Case "+CPSI?" : lines.Add(If(SimReady AndAlso Signal < 99, "+CPSI: LTE,Online,234-15,0x0001,1,EUTRAN-BAND20," & Signal, "+CPSI: NO SERVICE,Online"))
            Case "+CGDCONT?"
                For Each c In Contexts
                    lines.Add("+CGDCONT: " & c)
                Next
            Case "+CGDCONT="
                Dim cid = arg.Split(","c)(0)
                Contexts.RemoveAll(Function(c) c.Split(","c)(0) = cid)
                If arg.Contains(",") Then Contexts.Add(arg)
            Case "+CGPADDR", "$QCPDPIMSCFGE?"
                ' No network here, so no context has an address.
                For Each c In Contexts
                    lines.Add(If(cmd = "+CGPADDR", "+CGPADDR: " & c.Split(","c)(0) & ",0.0.0.0",
                                 "$QCPDPIMSCFGE: " & c.Split(","c)(0) & "," & If(Active.Contains("VoLTE"), 1, 0) & ",0,0"))
                Next
            Case "+CQCNV" : lines.Add("+CQCNV: " & Active)
            Case "+CPOF", "+CRESET"
                OffUntil = DateTime.Now.AddSeconds(If(cmd = "+CPOF", 10, 3))
                Echo = False
            Case "+CMCFG="
                Return said & Cmcfg(arg)
            Case Else : ok = False
        End Select
        Return said & Result(lines, ok)
    End Function

    Private Function Cmcfg(arg As String) As String
        Dim parts = arg.Split(","c)
        Dim verb = UCase(parts(0).Trim(""""c))
        Dim name = If(parts.Length > 1, parts(1).Trim().Trim(""""c), "")
        Select Case verb
            Case "LIST"
                Dim lines As New List(Of String)
                For Each c In Configs
                    lines.Add("+CMCFG: " & c & "," & If(c = Selected, 1, 0) & "," & If(c = Active, 1, 0))
                Next
                Return Result(lines, True)
            Case "LOAD"
                Dim length As Integer
                If Not Integer.TryParse(name, length) OrElse length <= 0 Then Return Result(Nothing, False)
                LoadLength = length
                LoadData = New IO.MemoryStream()
                Return vbCrLf & ">"
            Case "SELECT", "ACTIVE", "REMOVE"
                If Not Configs.Contains(name) Then Return Result(Nothing, False)
                If verb = "SELECT" Then Selected = name
                If verb = "ACTIVE" Then Active = name
                If verb = "REMOVE" Then
                    If name = Active Then Return Result(Nothing, False)
                    Configs.Remove(name)
                    ConfigData.Remove(name)
                    If Selected = name Then Selected = Active
                End If
                Return Result(Nothing, True)
        End Select
        Return Result(Nothing, False)
    End Function

    ' A loaded file is listed under the configuration name it carries: its first run of four or
    ' more name characters (letters, digits other than 0, '_').
    Private Function Loaded(data As Byte()) As String
        LoadData = Nothing
        Dim name As String = ""
        Dim run As String = ""
        For Each b In data
            Dim c = ChrW(b)
            If Char.IsLetter(c) OrElse c = "_"c OrElse (Char.IsDigit(c) AndAlso c <> "0"c) Then
                run &= c
            Else
                If run.Length >= 4 Then name = run : Exit For
                run = ""
            End If
        Next
        If name = "" And run.Length >= 4 Then name = run
        If name = "" Then name = "MCFG_" & ChrW(65 + Configs.Count)
        If Not Configs.Contains(name) Then Configs.Add(name)
        ConfigData(name) = data
        Console.WriteLine("Modem: loaded " & data.Length & " bytes as " & name)
        Return Result(Nothing, True)
    End Function

    Private Function Result(lines As List(Of String), ok As Boolean) As String
        Dim s As String = ""
        If lines IsNot Nothing Then
            For Each l In lines
                s &= vbCrLf & l & vbCrLf
            Next
        End If
        If Verbose Then Return s & vbCrLf & If(ok, "OK", "ERROR") & vbCrLf
        Return s & If(ok, "0", "4") & vbCr
    End Function

    Private Shared Function Ascii(s As String) As Byte()
        Return Text.Encoding.ASCII.GetBytes(s)
    End Function
End Class
