Option Strict On

Module Omzet


    ' FUNCTION      AsciiHex
    '
    ' DESCRIPTION   Returns the hex byte of the two ascii characters (2 hex numbers) passed to the function
    '
    Public Function AsciiHex(ByVal ascii As String) As Byte
        Dim temp As String = ascii.Substring(0, 1)
        Dim hex_ As Byte
        If temp >= "0" And temp <= "9" Then
            hex_ = CByte(Asc(temp) - 48)
        ElseIf temp >= "A" And temp <= "F" Then
            hex_ = CByte(Asc(temp) - 55)
        End If

        hex_ <<= 4
        temp = ascii.Substring(1, 1)
        If temp >= "0" And temp <= "9" Then
            hex_ = CByte(hex_ + (Asc(temp) - 48))
        ElseIf temp >= "A" And temp <= "F" Then
            hex_ = CByte(hex_ + (Asc(temp) - 55))
        End If

        Return hex_
    End Function


    ' FUNCTION      CAL_Int
    '
    ' DESCRIPTION   Returns an Integer from 2 bytes
    '
    Public Function CAL_Int(ByVal val_h As Byte, ByVal val_l As Byte) As UInt16
        Return CType((CInt(val_h) << 8) + val_l, UInt16)
    End Function

    ' FUNCTION      Int_CAL
    '
    ' DESCRIPTION   Returns two bytes based on integer value 
    '
    Public Function Int_CAL(ByVal i As Short, ByRef val_h As Byte, ByRef val_l As Byte) As Object
        val_h = CType((i >> 8) And &HFF, Byte)
        val_l = CType(i And &HFF, Byte)

        Return Nothing
    End Function

    ' FUNCTION      Long_Int
    '
    ' DESCRIPTION   Returns a long integer based on four bytes
    '
    Public Function Long_Int(ByVal val_D As Byte, ByVal val_C As Byte, ByVal val_B As Byte, ByVal val_A As Byte) As UInt32
        Return (CType(val_D, UInt32) << 24) + (CType(val_C, UInt32) << 16) + (CType(val_B, UInt32) << 8) + val_A
    End Function

    ' FUNCTION      strRemoveChar
    '
    ' DESCRIPTION   Removes chars from String
    '
    Public Function strRemoveChar(ByVal str As String, ByVal chr As String) As String
        Dim tempstring As String = ""
        For i As Integer = 0 To str.Length - 1
            If str.Substring(i, 1) <> chr Then
                tempstring = tempstring & str.Substring(i, 1)
            End If
        Next
        Return tempstring
    End Function

    ' FUNCTION      ReturnTapType
    '
    ' DESCRIPTION   Return tap mode as string
    '
    Public Function ReturnTapType(ByVal mode As Settings.TAP_TYPE) As String
        Return mode.ToString
    End Function

    ' FUNCTION      ReturnCardType
    '
    ' DESCRIPTION   Return card type as string
    '
    Public Function ReturnCardType(ByVal mode As Settings.CARD_TYPE) As String
        Return mode.ToString
    End Function

    ' FUNCTION      ReturnIOType
    '
    ' DESCRIPTION   Return io type as string
    '
    Public Function ReturnIOType(ByVal mode As Settings.IO_TYPE) As String
        Return mode.ToString
    End Function

    ' FUNCTION      Return_Error
    '
    ' DESCRIPTION   Returns an error message
    '
    Public Function Return_Error(ByVal msg As Settings.ERROR_TYPE) As String
        Return msg.ToString
    End Function


End Module
