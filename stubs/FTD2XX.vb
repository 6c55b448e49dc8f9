' Stand-in for FTDI's D2XX driver (FTD2XX.DLL, a Windows DLL that can't be had here) and for the
' ignition unit on its cable. The unit's memory is the text file that the environment variable
' FTD2XX_UNIT names: two-digit hex bytes separated by white space, byte n at address n. It is read
' again at each set address ("A" and the address); each read ("R") answers the byte at the address
' and steps to the next one.
Module FTD2XX
    Public Const FT_OK As Integer = 0
    Public Const FT_INVALID_HANDLE As Integer = 1
    Public Const FT_DEVICE_NOT_FOUND As Integer = 2
    Public Const FT_PURGE_RX As Integer = 1

    Private openHandle As Integer
    Private memory() As String = {}
    Private address As Integer
    Private settingAddress As Boolean
    Private answer As New System.Collections.Generic.Queue(Of Byte)

    Public Function FT_Open(ByVal deviceNumber As Integer, ByRef handle As Integer) As Integer
        Dim unit As String = Environment.GetEnvironmentVariable("FTD2XX_UNIT")

        openHandle = 0
        If unit = "" OrElse Not IO.File.Exists(unit) Then Return FT_DEVICE_NOT_FOUND
        openHandle = deviceNumber + 1
        handle = openHandle
        Return FT_OK
    End Function

    Public Function FT_Write(ByVal handle As Integer, ByVal buffer() As Byte, ByVal bytesToWrite As Integer, ByRef bytesWritten As Integer) As Integer
        bytesWritten = 0
        If handle = 0 OrElse handle <> openHandle Then Return FT_INVALID_HANDLE
        For i As Integer = 0 To bytesToWrite - 1
            If settingAddress Then
                memory = IO.File.ReadAllText(Environment.GetEnvironmentVariable("FTD2XX_UNIT")).Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
                address = buffer(i)
                settingAddress = False
            ElseIf buffer(i) = &H41 Then
                settingAddress = True
            ElseIf buffer(i) = &H52 Then
                If address < memory.Length Then answer.Enqueue(Convert.ToByte(memory(address), 16))
                address += 1
            End If
        Next
        bytesWritten = bytesToWrite
        Return FT_OK
    End Function

    Public Function FT_Read(ByVal handle As Integer, ByVal buffer() As Byte, ByVal bytesToRead As Integer, ByRef bytesReturned As Integer) As Integer
        bytesReturned = 0
        Do While bytesReturned < bytesToRead AndAlso answer.Count > 0
            buffer(bytesReturned) = answer.Dequeue()
            bytesReturned += 1
        Loop
        Return FT_OK
    End Function

    Public Function FT_Purge(ByVal handle As Integer, ByVal mask As Integer) As Integer
        If (mask And FT_PURGE_RX) <> 0 Then answer.Clear()
        Return FT_OK
    End Function
End Module
