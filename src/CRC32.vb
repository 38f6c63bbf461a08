' Computes the standard reflected CRC-32 of byte data through a 256-entry table that the shared
' constructor fills once before first use. Each function starts the register at all ones, feeds
' one byte per step through the table and returns the inverted register.
Imports System.Security.Cryptography
''' <summary>
''' Summary description for CRC32.
''' </summary>
Public Class CRC32

    ' crc lookup table
    Private Shared table() As UInteger

    Shared Sub New()
        ' Each table entry is its index shifted right eight times, XORing in this reflected
        ' polynomial whenever the bit shifted out was 1.
        Const poly As UInteger = &HEDB88320UI
        Dim i As UInteger
        Dim j As UInteger
        ReDim table(255)
        Dim temp As UInteger = 0
        For i = 0 To table.Length - 1
            temp = i
            j = 8
            Do
                If (temp And 1) = 1 Then
                    temp = (temp >> 1) Xor poly
                Else
                    temp >>= 1
                End If
                j -= 1
            Loop While j > 0
            table(i) = temp
        Next
    End Sub

    Public Shared Function ComputeChecksum(bytes() As Byte) As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        For i As Integer = 0 To bytes.Length - 1
            Dim index As Byte = CByte((crc And &HFFUI) Xor bytes(i))
            crc = (crc >> 8) Xor table(index)
        Next
        Return Not crc
    End Function

    Public Shared Function ComputeChecksumlen(bytes() As Byte, len As Integer) As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        ' Reads only the first len bytes; a len of zero or less returns 0, and a len beyond the
        ' array length throws.
        For i As Integer = 0 To len - 1
            Dim index As Byte = CByte((crc And &HFFUI) Xor bytes(i))
            crc = (crc >> 8) Xor table(index)
        Next
        Return Not crc
    End Function

End Class
