' Checks a remote version string against the running version and offers to open a download page,
' and starts a new data file chosen in the save dialog. The update check swallows every error, so
' an unreachable server or an unparsable version string just means no prompt appears. Creating a
' file first takes a copy of the current file name and records, then loads defaults and calls
' CreateFile, and restores the copy if that fails. Either way, the window title and view are
' refreshed afterwards.
Option Compare Text

Imports System.Threading
Imports System.IO

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


    Private Sub checkUpdates()
        Dim LatestVer As String, CurrentVer As String
        Dim response As DialogResult
        Try


            Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(My.Settings.UpdateVersionUrl)
            ' Ten seconds, in milliseconds; a timeout throws and ends in the silent Catch below.
            request.Timeout = 10000
            Using response1 As System.Net.HttpWebResponse = request.GetResponse()
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(response1.GetResponseStream())
                    LatestVer = sr.ReadToEnd
                End Using
            End Using
            CurrentVer = Application.ProductVersion

            ' Both strings are parsed as versions and compared part by part as numbers.
            If New Version(LatestVer.Trim()).CompareTo(New Version(CurrentVer.Trim())) > 0 Then
                response = MessageBox.Show(RM.GetString("NewVersion", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If response = Windows.Forms.DialogResult.Yes Then
                    'call code to upgrade
                    Dim upgradeURL As String = My.Settings.UpdateDownloadUrl
                    Me.Cursor = Cursors.WaitCursor
                    Process.Start(upgradeURL)
                    Me.Cursor = Cursors.Default
                    ' End follows Application.Exit so the process stops at once instead of
                    ' returning into this form's code.
                    Application.Exit()
                    End
                End If
            End If
        Catch ex As Exception
            ' skip it - unable to retrieve data
        End Try
    End Sub

    Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click

        Dim dResult As DialogResult
        Dim bResult As Boolean
        Dim oldFilename As String

        bResult = False
        ' Kept so that a failed creation can restore the previous file name and records.
        oldFilename = fVXDatFiles.DataFileName
        Dim oldLines As New List(Of String)
        For i As Integer = 0 To fVXDatFiles.GetListCount - 1
            oldLines.Add(fVXDatFiles(i))
        Next
        ' If the dialog is cancelled, nothing changes, bResult stays False, and only the title and
        ' view are refreshed.
        dResult = datSaveFileDialog.ShowDialog()
        If dResult = Windows.Forms.DialogResult.OK Then
            fVXDatFiles.DataFileName = datSaveFileDialog.FileName
            ' Defaults are loaded before CreateFile is called; if creation fails, they are
            ' replaced by the saved records.
            PopulateListWithDefaults()
            bResult = fVXDatFiles.CreateFile()
            If bResult = True Then
                fVXSerial.InfoStatus = fVXDatFiles.DataFileName & " " & RM.GetString("CreatedSuccessfully", culture)
            Else
                fVXSerial.InfoStatus = RM.GetString("UnableToCreate", culture)
                fVXDatFiles.DataFileName = oldFilename
                fVXDatFiles.clearListForDatFile()
                oldLines.ForEach(AddressOf fVXDatFiles.AddToListFordatFile)
            End If
        End If
        If Trim$(fVXDatFiles.DataFileName) = "" Then
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture)
        Else
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture) & "  (" & fVXDatFiles.DataFileName & ")"
        End If
        updateView()
        ' The save flag is cleared only after a successful creation, so a cancelled or failed
        ' attempt keeps any pending save.
        If bResult = True Then fVXDatFiles.FlagSaveRequired = False

    End Sub

End Class
