' Declares managed entry points for functions exported by the native library sx32w.dll. Each
' Shared Function has an empty body because the runtime forwards the call and marshals the
' arguments by their declared types. ExactSpelling makes the loader look up exactly the EntryPoint
' name, with no A or W suffix added. Every function except RNBOsproEnumServer and RNBOsproCleanup
' takes a packet byte array first. The class holds no fields, so anything that links one call to
' the next lives either in that caller-owned array or in the native library.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

''' <summary>
''' Each call returns a Short status from the native function, and SetLastError lets
''' Marshal.GetLastWin32Error read the OS error code right after the call. ByRef numeric parameters
''' pass a pointer, so the native side writes results such as version bytes, key type or a hard
''' limit back into the caller's variables. Byte array parameters go as pointers to their first
''' element, so the caller sizes them; where a length or bufferSize argument exists, it tells the
''' native side how much room there is. The one String, in RNBOsproSetContactServer, is marshalled
''' as an ANSI buffer by reference, so native changes copy back into it.
''' </summary>
Public Class SuperProNativeApi

    '*******************************************************************************
    '* SuperProNativeApi Class                                                       
    '*------------------------------------------------------------------------------
    '* Internal SuperPro API functions
    '*******************************************************************************


    'RNBOsproFormatPacket
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproFormatPacket", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproFormatPacket(ByVal packet As Byte(), ByRef apiPacketSize As Integer) As Short
    End Function

    'RNBOsproInitialize
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproInitialize", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproInitialize(ByVal packet As Byte()) As Short
    End Function

    'RNBOsproGetFullStatus
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetFullStatus", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetFullStatus(ByVal packet As Byte()) As Short
    End Function

    'RNBOsproGetVersion
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetVersion", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetVersion(ByVal packet As Byte(), ByRef majVersion As Byte, ByRef minVersion As Byte, ByRef revision As Byte, ByRef osDrvrType As Byte) As Short
    End Function

    'RNBOsproGetKeyType
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetKeyType", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetKeyType(ByVal packet As Byte(), ByRef keyFamily As Integer, ByRef keyFormFactor As Integer, ByRef memorySize As Integer) As Short
    End Function

    'RNBOsproFindFirstUnit
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproFindFirstUnit", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproFindFirstUnit(ByVal packet As Byte(), ByVal developerID As Integer) As Short
    End Function

    'RNBOsproFindNextUnit
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproFindNextUnit", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproFindNextUnit(ByVal packet As Byte()) As Short
    End Function

    'RNBOsproRead
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproRead", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproRead(ByVal packet As Byte(), ByVal address As Integer, ByRef data As Integer) As Short
    End Function

    'RNBOsproExtendedRead
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproExtendedRead", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproExtendedRead(ByVal packet As Byte(), ByVal address As Integer, ByRef data As Integer, ByRef accessCode As Byte) As Short
    End Function

    'RNBOsproWrite
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproWrite", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproWrite(ByVal packet As Byte(), ByVal writePassword As Integer, ByVal address As Short, ByVal data As Integer, ByVal accessCode As Byte) As Short
    End Function

    'RNBOsproOverwrite
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproOverwrite", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproOverwrite(ByVal packet As Byte(), ByVal writePassword As Integer, ByVal OverwritePassword1 As Integer, ByVal OverwritePassword2 As Integer, ByVal address As Short, ByVal datum As Integer, ByVal accessCode As Byte) As Short
    End Function

    'RNBOsproDecrement
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproDecrement", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproDecrement(ByVal packet As Byte(), ByVal writePassword As Integer, ByVal address As Integer) As Short
    End Function

    'RNBOsproActivate
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproActivate", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproActivate(ByVal packet As Byte(), ByVal writePassword As Integer, ByVal applicationPassword1 As Integer, ByVal applicationPassword2 As Integer, ByVal address As Short) As Short
    End Function

    'RNBOsproQuery
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproQuery", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproQuery(ByVal packet As Byte(), ByVal address As Short, ByVal queryString As Byte(), ByVal response As Byte(), ByRef response32 As Long, ByVal length As Short) As Short
    End Function

    'RNBOsproGetHardLimit
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetHardLimit", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetHardLimit(ByVal packet As Byte(), ByRef hardlimit As Integer) As Short
    End Function

    'RNBOsproGetContactServer
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetContactServer", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetContactServer(ByVal packet As Byte(), ByVal serverName As Byte(), ByVal bufferSize As Integer) As Short
    End Function

    'RNBOsproSetContactServer
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproSetContactServer", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproSetContactServer(ByVal packet As Byte(), <MarshalAs(UnmanagedType.VBByRefStr)> ByRef serverName As String) As Short
    End Function

    'RNBOsproGetSubLicense
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetSubLicense", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetSubLicense(ByVal packet As Byte(), ByVal cellAddress As Short) As Short
    End Function

    'RNBOsproSetProtocol
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproSetProtocol", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproSetProtocol(ByVal packet As Byte(), ByVal protocolFlag As Short) As Short
    End Function

    'RNBOsproSetHeartBeat
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproSetHeartBeat", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproSetHeartBeat(ByVal packet As Byte(), ByVal heartbeat As Integer) As Short
    End Function

    'RNBOsproReleaseLicense
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproReleaseLicense", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproReleaseLicense(ByVal packet As Byte(), ByVal cellAddress As Short, ByRef numOfLic As Integer) As Short
    End Function

    'RNBOsproEnumServer
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproEnumServer", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproEnumServer(ByVal enumflag As Integer, ByVal developerID As Integer, ByVal serverBuffer As Byte(), ByRef numOfServers As Short) As Short
    End Function

    'RNBOsproSetSharedLicense
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproSetSharedLicense", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproSetSharedLicense(ByVal packet As Byte(), ByVal shareMainLic As Short, ByVal shareSubLic As Short) As Short
    End Function

    'RNBOsproGetKeyInfo
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproGetKeyInfo", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproGetKeyInfo(ByVal packet As Byte(), ByVal developerID As Integer, ByVal keyIndex As Short, ByVal keyBuffer As Byte()) As Short
    End Function

    'RNBOsproCleanup
    <DllImport("sx32w.dll", EntryPoint:="RNBOsproCleanup", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function RNBOsproCleanup() As VariantType
    End Function

End Class
