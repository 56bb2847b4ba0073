' Declares native entry points into the CubeProgrammer library, loaded from a path relative to the
' working drive root, together with a structure laid out to match the library's DFU device record.
' getDfuDeviceList writes a pointer through its ByRef argument and returns an Integer; the caller
' reads records from that pointer as dfuDeviceInfo values. All imports use the Cdecl calling
' convention.
Imports System.Runtime.InteropServices

Public Class CubeProgrammerAPI

    Public Structure dfuDeviceInfo
        ''' <summary>
        ''' ByValTStr with SizeConst embeds each string as a fixed inline character buffer, here 10
        ''' characters including the terminator, so longer text is truncated and the structure's
        ''' size stays fixed.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=10)>
        Public usbIndex As String
        Public busNumber As Integer
        Public addressNumber As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=100)>
        Public productId As String

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=100)>
        Public serialNumber As String
        Public dfuVersion As UInteger
    End Structure


    '''' DFU OPERATION
    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="getDfuDeviceList", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function getDfuDeviceList(ByRef dfuList As IntPtr, ByVal pid As UInt16, ByVal vid As UInt16) As Integer
    End Function

    ''' <summary>
    ''' usbIndex is an IntPtr rather than a String, so the caller must pass a pointer to unmanaged
    ''' string memory; CharSet has no effect on it.
    ''' </summary>
    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="connectDfuBootloader", CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function connectDfuBootloader(ByVal usbIndex As IntPtr) As Integer
    End Function

    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="deleteInterfaceList", CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub deleteInterfaceList()
    End Sub

    '''' GLOBAL CUBE PROGRAMMER FUNCTION
    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="disconnect", CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub disconnect()
    End Sub

    ''' <summary>
    ''' The path is marshaled as ANSI here, while downloadFile sends its strings as Unicode.
    ''' </summary>
    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="setLoadersPath", CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub setLoadersPath(ByVal path As String)
    End Sub

    ''''' DOWNLOAD FILE
    <DllImport("\DFU\api\lib\CubeProgrammer_API.dll", EntryPoint:="downloadFile", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function downloadFile(filePath As String, address As UInteger, skipErase As UInteger, verify As UInteger, binPath As String) As Integer
    End Function

End Class
