' Holds process-wide shared state as public module fields: application and data paths, version
' strings, a version check flag, a file name and integer mode switches.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Module HensuIO
	
	Public APP_PATH As String
	Public SIMPLE_FILE_NAME As String
    Public FULL_DATA_PATH As String
    Public SystemVer As String
    Public g_VerCheckFlag As Boolean
    Public OldFileVer1 As String
    Public OldFileVer2 As String
    Public FileVer As Integer
    Public KDF_FName As String
	Public DTSw As Integer
	Public HSSw As Integer
	Public KSSw As Integer
	Public KPSw As Integer
	Public 計算Sw As Integer
	Public ProSw As Integer
End Module
