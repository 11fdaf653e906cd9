Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Win32 entry points and constants for reading the registry, the profile file and disk space. Each
''' call returns ERROR_SUCCESS (0) when it succeeds.
''' </summary>
Module modAPIdeclarations
	'*******************************************************************************
	'COMMENTS   : REGISTRY API ACCESS
	'*******************************************************************************


	' Return Value when successful
	Public Const ERROR_SUCCESS As Short = 0

	' root key
	Public Const HKEY_CURRENT_USER As Integer = &H80000001


	' Registry Security
	Public Const SYNCHRONIZE As Integer = &H100000
	Public Const READ_CONTROL As Integer = &H20000
	''' <summary>
	''' Registry read rights are exactly the READ_CONTROL bit, as in the Win32 headers.
	''' </summary>
	Public Const STANDARD_RIGHTS_READ As Integer = (READ_CONTROL)

	' Registry access flags
	Public Const KEY_QUERY_VALUE As Short = &H1
	''' <summary>
	''' Access flags are bit masks, so they are combined with Or when passed as samDesired.
	''' </summary>
	Public Const KEY_ENUMERATE_SUB_KEYS As Short = &H8
	Public Const KEY_NOTIFY As Short = &H10
	Public Const KEY_READ As Integer = ((STANDARD_RIGHTS_READ Or KEY_QUERY_VALUE Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY) And (Not SYNCHRONIZE))

	'User can get the value from a ValueName (QueryValue)
	Public Const REG_SZ As Short = 1
	'A null terminated string. "This is a String" 

	'---------------------------------------------------------------------------
	' This is the label of whatever sub-section of the registry to look in.
	' EX: To look in 'HKEY_CURRENT_USER\Control Panel\International',
	' SUB_KEY would be 'Control Panel\International'
	'---------------------------------------------------------------------------
	' Win32 Function Declarations

	' This function destroys a HKEY created by RegCreateKey or returned 
	' back by RegOpenKeyEx, RegCreateKeyEx, or RegCreateKey within
	' the parameters given to them. It is frowned upon to call a handle
	' created by RegClipOpen and RegCreateIC.
	'-----------------------------------------
	' Declarations:
	'-----------------------------------------------------
	' GetProfileString
	'-----------------------------------------------------
	Public Declare Ansi Function GetProfileString Lib "kernel32.dll" Alias "GetProfileStringA"(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer) As Integer
	'WIN 32 API CALL
	'-----------------------------------------------------
	' Registry declarations:
	'-----------------------------------------------------
	Public Declare Ansi Function RegCloseKey Lib "ADVAPI32.DLL" (ByVal hKey As Integer) As Integer
	''' <summary>
	''' The handle returned in phkResult stays open until RegCloseKey is called on it.
	''' </summary>
	Public Declare Ansi Function RegOpenKeyExA Lib "ADVAPI32.DLL" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
	''' <summary>
	''' On input, lpcbData is the size in bytes of the lpData buffer. On output, it holds the bytes
	''' written. The string must be sized before the call.
	''' </summary>
	Public Declare Ansi Function RegQueryValueExA Lib "ADVAPI32.DLL" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer

	''' <summary>
	''' Free bytes = sectors per cluster * bytes per sector * free clusters, e.g. 8 * 512 * 1000 =
	''' 4,096,000. The product can pass the Integer range, so multiply in a wider type.
	''' </summary>
	Public Declare Ansi Function GetDiskFreeSpace Lib "kernel32" Alias "GetDiskFreeSpaceA"(ByVal lpRootPathName As String, ByRef lpSectorsPerCluster As Integer, ByRef lpBytesPerSector As Integer, ByRef lpNumberOfFreeClusters As Integer, ByRef lpTotalNumberOfClusters As Integer) As Integer
End Module
