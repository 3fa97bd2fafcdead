''' <summary>
''' Lets the user choose which event types to search for and hands the choice back through the
''' public EventsToShow list. The constructor localizes the captions and seeds the date pickers and
''' check boxes from the caller's values. It also maps each event check box to its index in
''' EventsList. Two click handlers work together: checking the "all" box clears the individual
''' boxes, and checking an individual box clears "all". Every way of closing leaves EventsToShow
''' non-empty: it holds the chosen indices, 99 for all events, or 999 when the form was cancelled or
''' nothing was chosen.
''' </summary>
Public Class EventSearch

    ''' <summary>
    ''' This is the result the caller reads once the form has closed. Values 0 to 31 are event
    ''' indices, 99 means all events and 999 means cancelled or nothing chosen.
    ''' </summary>
    Public EventsToShow As List(Of Integer)
    Public EventCodes(32) As Boolean
    ''' <summary>
    ''' A bound of 32 gives 33 slots, but only slots 0 to 31 are filled. That is why every loop
    ''' stops at 31, and slot 32 stays Nothing.
    ''' </summary>
    Public EventsList(32) As CheckBox

    ''' <summary>
    ''' TempCheckedEvents must hold at least 33 entries: 0 to 31 for the event boxes and 32 for the
    ''' "all" box. Fewer entries throw IndexOutOfRangeException. The ByRef arguments are only read.
    ''' </summary>
    Public Sub New(ByRef EventDateFrom As DateTime, ByRef EventDateTo As DateTime, ByRef TempCheckedEvents() As Boolean)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mainForm.RM = New System.Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType().Assembly) With {.IgnoreCase = True}
        Me.Text = mainForm.RM.GetString("eventSearch", mainForm.culture)
        CBEvent99.Text = mainForm.RM.GetString("ALL", mainForm.culture)
        CBEvent0.Text = mainForm.RM.GetString("CriticalEvent", mainForm.culture)
        CBEvent1.Text = mainForm.RM.GetString("FobAccessGranted", mainForm.culture)
        CBEvent2.Text = mainForm.RM.GetString("FobAccessDenied", mainForm.culture)
        CBEvent3.Text = mainForm.RM.GetString("NewCall", mainForm.culture)
        CBEvent4.Text = mainForm.RM.GetString("Busy", mainForm.culture)
        CBEvent5.Text = mainForm.RM.GetString("NoAnswer", mainForm.culture)
        CBEvent6.Text = mainForm.RM.GetString("Engaged", mainForm.culture)
        CBEvent7.Text = mainForm.RM.GetString("StartOfConversation", mainForm.culture)
        CBEvent8.Text = mainForm.RM.GetString("DoorOpenedDuringCall", mainForm.culture)
        CBEvent9.Text = mainForm.RM.GetString("CallEnded", mainForm.culture)

        CBEvent10.Text = mainForm.RM.GetString("DivertingCall", mainForm.culture)
        CBEvent11.Text = mainForm.RM.GetString("DTO", mainForm.culture)
        CBEvent12.Text = mainForm.RM.GetString("DialInSpeech", mainForm.culture)
        CBEvent13.Text = mainForm.RM.GetString("DialInCodeRequired", mainForm.culture)
        CBEvent14.Text = mainForm.RM.GetString("CallFromDoor", mainForm.culture)

        CBEvent15.Text = mainForm.RM.GetString("CallCancelled", mainForm.culture)
        CBEvent16.Text = mainForm.RM.GetString("RelayLatchedDuringCall", mainForm.culture)
        CBEvent17.Text = mainForm.RM.GetString("Aux1TriggeredDuringCall", mainForm.culture)
        CBEvent18.Text = mainForm.RM.GetString("PTE", mainForm.culture)
        CBEvent19.Text = mainForm.RM.GetString("AuxInTriggered", mainForm.culture)
        CBEvent20.Text = mainForm.RM.GetString("RelayTriggeredBySMS", mainForm.culture)
        CBEvent21.Text = mainForm.RM.GetString("AuxTriggeredBySMS", mainForm.culture)
        CBEvent22.Text = mainForm.RM.GetString("Aux2TriggeredByApt", mainForm.culture)

        CBEvent23.Text = mainForm.RM.GetString("DTORelay2", mainForm.culture)
        CBEvent24.Text = mainForm.RM.GetString("DTORelay3", mainForm.culture)


        CBEvent27.Text = mainForm.RM.GetString("OutsideTB", mainForm.culture)
        CBEvent28.Text = mainForm.RM.GetString("DoorReleased", mainForm.culture)
        CBEvent29.Text = mainForm.RM.GetString("AlarmFromApartment", mainForm.culture)
        CBEvent30.Text = mainForm.RM.GetString("CodedAccessGranted", mainForm.culture)
        CBEvent31.Text = mainForm.RM.GetString("CodedAccessDenied", mainForm.culture)

        BuEventFind.Text = mainForm.RM.GetString("Find", mainForm.culture)
        BuCancel.Text = mainForm.RM.GetString("BuCancel", mainForm.culture)
        LaEventFrom.Text = mainForm.RM.GetString("From", mainForm.culture)
        LaEventTo.Text = mainForm.RM.GetString("LaTo", mainForm.culture)

        DateTimePickerFrom.Value = EventDateFrom
        DateTimePickerTo.Value = EventDateTo

        EventsToShow = New List(Of Integer)

        ' Each box's position here is the code later reported in EventsToShow, so these
        ' assignments must stay in code order.
        EventsList(0) = CBEvent0
        EventsList(1) = CBEvent1
        EventsList(2) = CBEvent2
        EventsList(3) = CBEvent3
        EventsList(4) = CBEvent4
        EventsList(5) = CBEvent5
        EventsList(6) = CBEvent6
        EventsList(7) = CBEvent7
        EventsList(8) = CBEvent8
        EventsList(9) = CBEvent9
        EventsList(10) = CBEvent10
        EventsList(11) = CBEvent11
        EventsList(12) = CBEvent12
        EventsList(13) = CBEvent13
        EventsList(14) = CBEvent14
        EventsList(15) = CBEvent15
        EventsList(16) = CBEvent16
        EventsList(17) = CBEvent17
        EventsList(18) = CBEvent18
        EventsList(19) = CBEvent19
        EventsList(20) = CBEvent20
        EventsList(21) = CBEvent21
        EventsList(22) = CBEvent22
        EventsList(23) = CBEvent23
        EventsList(24) = CBEvent24
        EventsList(25) = CBEvent25
        EventsList(26) = CBEvent26
        EventsList(27) = CBEvent27
        EventsList(28) = CBEvent28
        EventsList(29) = CBEvent29
        EventsList(30) = CBEvent30
        EventsList(31) = CBEvent31

        ' Only true entries are applied. A false entry leaves the box at its designer default
        ' instead of unchecking it.
        For x As Integer = 0 To 31

            If TempCheckedEvents(x) = True Then
                EventsList(x).Checked = True
            End If

        Next

        ' Slot 32 carries the "all" state on its own, separate from the 32 event flags.
        If TempCheckedEvents(32) = True Then
            CBEvent99.Checked = True
        Else
            CBEvent99.Checked = False
        End If

    End Sub

    Private Sub BuCancel_Click(sender As System.Object, e As System.EventArgs) Handles BuCancel.Click
        ' Adding 999 before Close means FormClosing finds the list non-empty and does not add a
        ' second 999.
        EventsToShow.Add(999)
        Me.Close()
    End Sub

    Private Sub BuEventFind_Click(sender As System.Object, e As System.EventArgs) Handles BuEventFind.Click

        ' When "all" is checked, only 99 is added and the individual boxes are ignored.
        If CBEvent99.Checked Then
            EventsToShow.Add(99)
        Else
            For x As Integer = 0 To 31

                If EventsList(x).Checked Then
                    EventsToShow.Add(x)
                End If

            Next
        End If


        ' Box 28 also pulls in code 8 unless it is already present. For example, with boxes 3 and
        ' 28 checked the list becomes {3, 28, 8}. The test reads the box, not the list, so it
        ' applies even after 99 was added.
        If EventsList(28).Checked And EventsToShow.Contains(8) = False Then EventsToShow.Add(8)


        Me.Close()
    End Sub

    Private Sub EventSearch_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' This catches closing through the window's close box and pressing Find with nothing
        ' checked, so the caller always receives at least one code.
        If EventsToShow.Count = 0 Then
            EventsToShow.Add(999)
        End If

    End Sub

    Private Sub CBEvent99_Click(sender As System.Object, e As System.EventArgs) Handles CBEvent99.Click

        ' Setting Checked in code does not raise Click, so clearing the boxes here does not run
        ' CBEvent0_Click. Unchecking "all" leaves the individual boxes as they are.
        If CBEvent99.Checked Then
            For x As Integer = 0 To 31
                EventsList(x).Checked = False
            Next
        End If

    End Sub

    Private Sub CBEvent0_Click(sender As System.Object, e As System.EventArgs) Handles CBEvent0.Click, CBEvent1.Click, CBEvent2.Click, CBEvent3.Click, CBEvent4.Click, CBEvent5.Click, CBEvent6.Click, CBEvent7.Click, CBEvent8.Click, CBEvent9.Click, CBEvent10.Click, CBEvent11.Click, CBEvent12.Click, CBEvent13.Click, CBEvent14.Click, CBEvent15.Click, CBEvent16.Click, CBEvent17.Click, CBEvent18.Click, CBEvent19.Click, CBEvent20.Click, CBEvent21.Click, CBEvent22.Click, CBEvent23.Click, CBEvent24.Click, CBEvent25.Click, CBEvent26.Click, CBEvent27.Click, CBEvent28.Click, CBEvent29.Click, CBEvent30.Click, CBEvent31.Click

        ' The loop scans every box rather than just the sender. If any box is still checked, "all"
        ' is cleared; if none are, "all" keeps its current state.
        For x As Integer = 0 To 31

            If EventsList(x).Checked Then
                CBEvent99.Checked = False
                Exit For
            End If

        Next
    End Sub
End Class
