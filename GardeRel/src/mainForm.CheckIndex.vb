' Renumbers blocks of lines in the list held by fVXDatFiles, picking the blocks from
' fVXSerial.DeviceType. Each line is read with GetListLine, its leading index field is replaced by
' its position within its block, and the line is written back with UpdateListLine at the same
' position. Option Compare Text makes the device-type tests below case-insensitive.
Option Compare Text
Imports VX_Serial
Imports VX_Sounds
Imports VX_Files

Imports VX_User_Interface
Imports VX_Firmware
Imports VX_Communications
Imports VX_Spreadsheet
Imports VX_Configurations_Dialogs
Partial Public Class mainForm
    Inherits Form


    ''' <summary>
    ''' A device type that matches none of the branches leaves the list unchanged. Within a block,
    ''' each line keeps everything after its index field.
    ''' </summary>
    Private Sub CheckIndex()

        Dim st As String

        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Then

            For i1 = 0 To 499

                st = fVXDatFiles.GetListLine(50 + i1)
                st = i1.ToString & Space(3 - i1.ToString.Length) & Mid(st, 4, st.Length)
                fVXDatFiles.UpdateListLine(st, 50 + i1)

            Next

            For i2 = 0 To 1999

                st = fVXDatFiles.GetListLine(1550 + i2)
                ' Same rebuild with a four-character field, so 1999 gets no padding and 5 gets
                ' three spaces.
                st = i2.ToString & Space(4 - i2.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1550 + i2)

            Next


        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then

            ' The first block here runs to 749, so its last line is 799.
            For i1 = 0 To 749

                st = fVXDatFiles.GetListLine(50 + i1)
                st = i1.ToString & Space(3 - i1.ToString.Length) & Mid(st, 4, st.Length)
                fVXDatFiles.UpdateListLine(st, 50 + i1)

            Next

            For i2 = 0 To 1999

                st = fVXDatFiles.GetListLine(1550 + i2)
                st = i2.ToString & Space(4 - i2.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1550 + i2)

            Next

            ' A 32-line block at 4800 uses a four-character field even though its indexes never
            ' exceed 31.
            For i3 = 0 To 31

                st = fVXDatFiles.GetListLine(4800 + i3)
                st = i3.ToString & Space(4 - i3.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4800 + i3)

            Next

            ' The 200-line block at 1050 sits between the first block's end (799) and 1550.
            For i4 = 0 To 199

                st = fVXDatFiles.GetListLine(1050 + i4)
                st = i4.ToString & Space(4 - i4.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1050 + i4)

            Next


        ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then

            ' 1000 lines from 50 end at 1049, just before the block at 1050. The three-character
            ' field still fits 999.
            For i1 = 0 To 999

                st = fVXDatFiles.GetListLine(50 + i1)
                st = i1.ToString & Space(3 - i1.ToString.Length) & Mid(st, 4, st.Length)
                fVXDatFiles.UpdateListLine(st, 50 + i1)

            Next

            For i2 = 0 To 1999

                st = fVXDatFiles.GetListLine(1550 + i2)
                st = i2.ToString & Space(4 - i2.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1550 + i2)

            Next

            For i3 = 0 To 31

                st = fVXDatFiles.GetListLine(4800 + i3)
                st = i3.ToString & Space(4 - i3.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4800 + i3)

            Next

            For i4 = 0 To 199

                st = fVXDatFiles.GetListLine(1050 + i4)
                st = i4.ToString & Space(4 - i4.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1050 + i4)

            Next

        ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then

            For i1 = 1 To 500

                st = fVXDatFiles.GetListLine(49 + i1)
                st = i1.ToString & Space(3 - i1.ToString.Length) & Mid(st, 4, st.Length)
                fVXDatFiles.UpdateListLine(st, 49 + i1)

            Next

            ' 1000 lines from 550 end at 1549, directly before the block at 1550.
            For i2 = 0 To 999

                st = fVXDatFiles.GetListLine(550 + i2)
                st = i2.ToString & Space(4 - i2.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 550 + i2)

            Next

            For i3 = 0 To 31

                st = fVXDatFiles.GetListLine(4800 + i3)
                st = i3.ToString & Space(4 - i3.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4800 + i3)

            Next

            ' Only VXR gets 2000 lines at 1550. The other types in this group renumber 1000.
            If fVXSerial.DeviceType = "VXR" Then

                For i4 = 0 To 1999

                    st = fVXDatFiles.GetListLine(1550 + i4)
                    st = i4.ToString & Space(4 - i4.ToString.Length) & Mid(st, 5, st.Length)
                    fVXDatFiles.UpdateListLine(st, 1550 + i4)

                Next

            Else

                For i4 = 0 To 999

                    st = fVXDatFiles.GetListLine(1550 + i4)
                    st = i4.ToString & Space(4 - i4.ToString.Length) & Mid(st, 5, st.Length)
                    fVXDatFiles.UpdateListLine(st, 1550 + i4)

                Next

            End If

            ' 400 lines from 4000, four-character field, indexes 0 to 399.
            For i5 = 0 To 399

                st = fVXDatFiles.GetListLine(4000 + i5)
                st = i5.ToString & Space(4 - i5.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4000 + i5)

            Next

            ' A second 32-line block at 4900, separate from the one at 4800.
            For i6 = 0 To 31

                st = fVXDatFiles.GetListLine(4900 + i6)
                st = i6.ToString & Space(4 - i6.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4900 + i6)

            Next

        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then

            ' This group shares the one-based first block and the block at 550 with the previous
            ' branch.
            For i1 = 1 To 500

                st = fVXDatFiles.GetListLine(49 + i1)
                st = i1.ToString & Space(3 - i1.ToString.Length) & Mid(st, 4, st.Length)
                fVXDatFiles.UpdateListLine(st, 49 + i1)

            Next

            For i2 = 0 To 999

                st = fVXDatFiles.GetListLine(550 + i2)
                st = i2.ToString & Space(4 - i2.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 550 + i2)

            Next

            ' Three consecutive 1000-line blocks start at 550, 1550 and 2550, each restarting its
            ' index at zero.
            For i3 = 0 To 999

                st = fVXDatFiles.GetListLine(1550 + i3)
                st = i3.ToString & Space(4 - i3.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 1550 + i3)

            Next

            For i4 = 0 To 999

                st = fVXDatFiles.GetListLine(2550 + i4)
                st = i4.ToString & Space(4 - i4.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 2550 + i4)

            Next

            ' This group's last block is the 32-line one at 4800, as in the earlier branches.
            For i5 = 0 To 31

                st = fVXDatFiles.GetListLine(4800 + i5)
                st = i5.ToString & Space(4 - i5.ToString.Length) & Mid(st, 5, st.Length)
                fVXDatFiles.UpdateListLine(st, 4800 + i5)

            Next

        End If

    End Sub

End Class
