' Computes a table-driven CRC-16 over polynomial 0x1021, most significant bit first: the
' constructor builds the 256-entry table that every checksum call then uses, one lookup per byte.
Option Compare Text

Public Class CRC16

  Private Const poly As UShort = &H1021
  Private table(255) As UShort
  Private initialValue As UShort

  Public Function ComputeCRC(ByVal bytes() As Byte) As UShort
    Dim crc As UShort = initialValue
    For Each [cByte] As Byte In bytes
      ' The crc's high byte Xor the input byte indexes the table; an empty array returns the
      ' initial value.
      crc = CType((crc << 8) Xor table((crc >> 8) Xor (&HFF And [cByte])), UShort)
    Next
    Return crc
  End Function

  Public Function ComputeCRCBytes(ByVal bytes() As Byte) As Byte()
    Dim crc As UShort = ComputeCRC(bytes)
    Dim r(1) As Byte
    ' High byte goes first.
    r(0) = CType((crc >> 8), Byte)
    r(1) = CType(crc And 255, Byte)
    Return r
  End Function

  Public Sub New(ByVal InitValue As UShort)
    Dim temp, a As UShort
    initialValue = InitValue
    For i As Integer = 0 To table.Length - 1
      temp = 0
      a = CType((i << 8), UShort)
      For j As Integer = 0 To 7
        If (((temp Xor a) And &H8000) <> 0) Then
          temp = CType((temp << 1) Xor poly, UShort)
        Else
          temp <<= 1
        End If
        a <<= 1
      Next
      table(i) = temp
    Next
  End Sub

End Class
