' Sets up the test form. The constructor clears the test-result and codelock flags and the
' diagnostic state, seeds the signal-level fields, then refreshes the test view. The Load handler
' rebuilds mainForm's shared resource manager, sets the button and label captions from it for
' mainForm.culture, and resets mainForm.bypassSearch. Option Compare Text makes string comparisons
' in this file ignore case.
Option Compare Text

Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Reflection

Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

    Public testOnlineStatus As Boolean = False
    Public FseriesTx As Boolean

    Public Sub New()

        InitializeComponent()
        testTimeout = 2
        ' A VB array bound is its top index, so 0 To 10 reaches all 11 entries of TestResults.
        For c As Integer = 0 To 10
            TestResults(c) = False
        Next
        ' Covers all 14 entries of CodelockTest(13).
        For c As Integer = 0 To 13
            CodelockTest(c) = False
        Next
        DiagnosticMode = False
        TestClockVal = ""
        TestReturn = ""
        SignalLev = 99
        GotSignalLevel = 100
        updateTestView()

    End Sub
    ''' <summary>
    ''' Field initializers run before the constructor body, so both arrays exist when New fills
    ''' them.
    ''' </summary>
    Public TestResults(10) As Boolean
    Public CodelockTest(13) As Boolean

    Dim tVXSerial As New VXSerial
    Private Sub Testfrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'update localisation
        mainForm.RM = New System.Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType().Assembly) With {.IgnoreCase = True}
        ' IgnoreCase lets resource keys match whatever their case.
        Text = mainForm.RM.GetString("FenmenexGSMTest", mainForm.culture)
        Button1.Text = mainForm.RM.GetString("UpdateComms", mainForm.culture)
        Button2.Text = mainForm.RM.GetString("UpdateComms", mainForm.culture)
        testConnect.Text = mainForm.RM.GetString("testConnect", mainForm.culture)
        TestConnect485.Text = mainForm.RM.GetString("testConnect485", mainForm.culture)
        Label13.Text = mainForm.RM.GetString("FOBNUMBER", mainForm.culture)
        BuTEST.Text = mainForm.RM.GetString("TestIO", mainForm.culture)
        Label10.Text = mainForm.RM.GetString("TestTel", mainForm.culture)
        BuNetworkTest.Text = mainForm.RM.GetString("NetTest", mainForm.culture)
        BuTestClock.Text = mainForm.RM.GetString("CheckClock", mainForm.culture)
        BuDisconnect.Text = mainForm.RM.GetString("FormatDis", mainForm.culture)
        BuDiagnostics.Text = mainForm.RM.GetString("StartDiag", mainForm.culture)
        BuSelfDiag.Text = mainForm.RM.GetString("RunTest", mainForm.culture)
        BuExitDiag.Text = mainForm.RM.GetString("ExitDiag", mainForm.culture)
        BuClearCDiag.Text = mainForm.RM.GetString("CLEAR", mainForm.culture)
        Bu4903Comm.Text = mainForm.RM.GetString("openCom", mainForm.culture)

        mainForm.bypassSearch = False

    End Sub
    Dim fSSLFile As New VXdatFiles 'this gets a ssl cert

End Class
