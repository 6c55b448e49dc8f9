Module ModuleAvr
    Public ftHandle As Integer
    ' 0 when the last call went through, 1 when the write failed or no byte came back.
    Public comErr As Byte

    ' "A" and the address: the next read answers the byte there.
    Public Sub AVR_SetAddress(ByVal address As Byte)
        Dim bytesWritten As Integer

        If FT_Write(ftHandle, New Byte() {&H41, address}, 2, bytesWritten) = FT_OK Then comErr = 0 Else comErr = 1
    End Sub

    ' "R": the unit answers the byte at its address and steps to the next one. The byte comes back
    ' as 8 bits, most significant first.
    Public Function Avr_ReadData() As String
        Dim count As Integer
        Dim buffer(0) As Byte

        comErr = 1
        If FT_Write(ftHandle, New Byte() {&H52}, 1, count) = FT_OK AndAlso FT_Read(ftHandle, buffer, 1, count) = FT_OK AndAlso count = 1 Then comErr = 0
        Return Convert.ToString(buffer(0), 2).PadLeft(8, "0"c)
    End Function

    Public Function Convert16StrToDec(ByVal s As String) As Integer
        Return Convert.ToInt32(s, 2)
    End Function

    Public Function ConvertStrToDec(ByVal s As String) As Integer
        Return Convert.ToInt32(s, 2)
    End Function
End Module
