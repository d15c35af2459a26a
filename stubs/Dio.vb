' Stand-in for the DIO device driver, a Windows DLL that is not to be had here, with only the members that the
' program calls. Each device is a text file named after the device, in the folder that DIO_DEVICES names, else in
' "devices" beside the program: its product name, its device type, then its 64 input bits and its 64 output bits
' (channel 0 first, 0 or 1), a line each. Every call reads the file again and DioSetDemoBit writes it back, so a
' second process, or a person with an editor, shares the device.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.IO

Module Dio
    Public Const DIO_ERR_SUCCESS As Integer = 0
    Private Const DIO_ERR_NO_DEVICE As Integer = 1
    Private Const DIO_ERR_NOT_OPEN As Integer = 2
    Private Const DIO_ERR_BIT_NO As Integer = 3

    Private ReadOnly openDevices As New Dictionary(Of Short, String)
    Private nextId As Short

    Private Function DeviceFolder() As String
        Dim folder As String = Environment.GetEnvironmentVariable("DIO_DEVICES")
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices")
        Return folder
    End Function

    Private Function DeviceNames() As List(Of String)
        Dim names As New List(Of String)
        For Each file As String In Directory.GetFiles(DeviceFolder())
            names.Add(Path.GetFileName(file))
        Next
        names.Sort(StringComparer.Ordinal)
        Return names
    End Function

    Private Function ReadDevice(ByVal name As String) As String()
        Return File.ReadAllLines(Path.Combine(DeviceFolder(), name))
    End Function

    Public Function DioQueryDeviceName(ByVal Index As Short, ByRef DeviceName As String, ByRef Device As String) As Integer
        Dim names As List(Of String) = DeviceNames()
        If Index < 0 OrElse Index >= names.Count Then Return DIO_ERR_NO_DEVICE
        DeviceName = names(Index)
        Device = ReadDevice(DeviceName)(0)
        Return DIO_ERR_SUCCESS
    End Function

    ' Only InfoType 0, the device type, is asked for.
    Public Function DioGetDeviceInfo(ByVal Device As String, ByVal InfoType As Short, ByRef Param1 As Integer, ByRef Param2 As Integer, ByRef Param3 As Integer) As Integer
        For Each name As String In DeviceNames()
            Dim lines As String() = ReadDevice(name)
            If lines(0) = Device Then
                Param1 = CInt(lines(1))
                Return DIO_ERR_SUCCESS
            End If
        Next
        Return DIO_ERR_NO_DEVICE
    End Function

    Public Function DioInit(ByVal DeviceName As String, ByRef Id As Short) As Integer
        If Not DeviceNames().Contains(DeviceName) Then Return DIO_ERR_NO_DEVICE
        Id = nextId
        nextId = CShort(nextId + 1)
        openDevices(Id) = DeviceName
        Return DIO_ERR_SUCCESS
    End Function

    Public Function DioExit(ByVal Id As Short) As Integer
        Return If(openDevices.Remove(Id), DIO_ERR_SUCCESS, DIO_ERR_NOT_OPEN)
    End Function

    ' Reads the device of an open id, or gives the error for a closed id or a bit outside 0-63.
    Private Function ReadOpenDevice(ByVal Id As Short, ByVal BitNo As Short, ByRef lines As String()) As Integer
        If Not openDevices.ContainsKey(Id) Then Return DIO_ERR_NOT_OPEN
        If BitNo < 0 OrElse BitNo > 63 Then Return DIO_ERR_BIT_NO
        lines = ReadDevice(openDevices(Id))
        Return DIO_ERR_SUCCESS
    End Function

    Public Function DioSetDemoBit(ByVal Id As Short, ByVal BitNo As Short, ByVal Data As Short) As Integer
        Dim lines As String() = Nothing
        Dim ret As Integer = ReadOpenDevice(Id, BitNo, lines)
        If ret <> DIO_ERR_SUCCESS Then Return ret
        Dim bits As Char() = lines(2).ToCharArray()
        bits(BitNo) = If(Data = 0, "0"c, "1"c)
        lines(2) = New String(bits)
        File.WriteAllLines(Path.Combine(DeviceFolder(), openDevices(Id)), lines)
        Return DIO_ERR_SUCCESS
    End Function

    Public Function DioInpBit(ByVal Id As Short, ByVal BitNo As Short, ByRef Data As Byte) As Integer
        Return ReadBit(Id, BitNo, 2, Data)
    End Function

    Public Function DioEchoBackBit(ByVal Id As Short, ByVal BitNo As Short, ByRef Data As Byte) As Integer
        Return ReadBit(Id, BitNo, 3, Data)
    End Function

    Private Function ReadBit(ByVal Id As Short, ByVal BitNo As Short, ByVal line As Integer, ByRef Data As Byte) As Integer
        Dim lines As String() = Nothing
        Dim ret As Integer = ReadOpenDevice(Id, BitNo, lines)
        If ret = DIO_ERR_SUCCESS Then Data = If(lines(line)(BitNo) = "1"c, CByte(1), CByte(0))
        Return ret
    End Function

    Public Function DioGetErrorString(ByVal ErrorCode As Integer, ByRef ErrorString As String) As Integer
        Select Case ErrorCode
            Case DIO_ERR_SUCCESS
                ErrorString = "Normal completed"
            Case DIO_ERR_NO_DEVICE
                ErrorString = "The device was not found."
            Case DIO_ERR_NOT_OPEN
                ErrorString = "The device id is not open."
            Case DIO_ERR_BIT_NO
                ErrorString = "The bit number is outside 0 to 63."
            Case Else
                ErrorString = "Unknown error code " & ErrorCode & "."
        End Select
        Return DIO_ERR_SUCCESS
    End Function
End Module
