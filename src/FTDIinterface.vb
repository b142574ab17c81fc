''' <summary>
''' Talks to the DC590B controller board through the FTDI D2XX driver, FTD2XX.dll. Commands go out
''' as DC590B command strings, and the board's replies are read back as text.
''' </summary>
Public Class FTDIinterface

    Const FT_OK As Integer = 0
    Const FT_OPEN_BY_DESCRIPTION As Integer = 2
    Const ReadTimeout As Integer = 500 'ms
    Const WriteTimeout As Integer = 500 'ms

    Private Declare Function FT_OpenEx Lib "FTD2XX.dll" (ByVal pArg1 As String, ByVal Flags As Integer, ByRef ftHandle As IntPtr) As Integer
    Private Declare Function FT_SetTimeouts Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByVal dwReadTimeout As Integer, ByVal dwWriteTimeout As Integer) As Integer
    Private Declare Function FT_Write Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByVal lpBuffer As Byte(), ByVal dwBytesToWrite As Integer, ByRef lpdwBytesWritten As Integer) As Integer
    Private Declare Function FT_Read Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, <Runtime.InteropServices.Out()> ByVal lpBuffer As Byte(), ByVal dwBytesToRead As Integer, ByRef lpdwBytesReturned As Integer) As Integer
    Private Declare Function FT_Close Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr) As Integer

    ''' <summary>
    ''' Opens a file or URL with the program the shell gives it; above 32 means success. The
    ''' pointer-sized arguments take 0 as a null pointer.
    ''' </summary>
    Public Declare Function ShellExecuteA Lib "shell32.dll" (ByVal hwnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As IntPtr, ByVal lpDirectory As IntPtr, ByVal nShowCmd As Integer) As Integer

    Private ftHandle As IntPtr

    ''' <summary> What the last FTDIreceive got back, also when it was short. </summary>
    Public strReadBuffer As String = ""

    Public Function FTDIopenbyname(ByVal Description As String) As String
        If FT_OpenEx(Description, FT_OPEN_BY_DESCRIPTION, ftHandle) <> FT_OK Then
            Return "Open failed"
        End If
        FT_SetTimeouts(ftHandle, ReadTimeout, WriteTimeout)
        Return "Open success"
    End Function

    Public Sub FTDIsend(ByVal Command As String)
        Dim written As Integer
        Dim buffer As Byte() = Text.Encoding.ASCII.GetBytes(Command)
        FT_Write(ftHandle, buffer, buffer.Length, written)
    End Sub

    ''' <summary>
    ''' Reads up to Count characters into strReadBuffer; "Read failed" when fewer came back.
    ''' </summary>
    Public Function FTDIreceive(ByVal Count As Integer) As String
        Dim returned As Integer
        Dim buffer(Count) As Byte
        Dim status As Integer = FT_Read(ftHandle, buffer, Count, returned)
        strReadBuffer = Text.Encoding.ASCII.GetString(buffer, 0, returned)
        If status = FT_OK And returned = Count Then
            Return "Read success"
        End If
        Return "Read failed"
    End Function

    Public Sub FTDIclose()
        FT_Close(ftHandle)
    End Sub

End Class
