' WinINet cache functions that Module1 calls to clear the IE cache. wininet.dll is a Windows
' DLL: these are declarations only.
Imports System.Runtime.InteropServices

Public Class Class1

    ''' <summary>
    ''' Sequential layout keeps the fields in declared order, and Ansi marshals the String fields as
    ''' single-byte character pointers, matching the A form of the native structure.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure INTERNET_CACHE_ENTRY_INFOA
        Public dwStructSize As Integer
        Public lpszSourceUrlName As String
        Public lpszLocalFileName As String
        Public CacheEntryType As Integer
        Public dwUseCount As Integer
        Public dwHitRate As Integer
        ''' <summary>
        ''' The entry size is split into two 32-bit halves: with dwSizeHigh 1 and dwSizeLow 0, the
        ''' size is 4294967296 bytes.
        ''' </summary>
        Public dwSizeLow As Integer
        Public dwSizeHigh As Integer
        Public LastModifiedTime As ComTypes.FILETIME
        Public ExpireTime As ComTypes.FILETIME
        Public LastAccessTime As ComTypes.FILETIME
        Public LastSyncTime As ComTypes.FILETIME
        Public lpHeaderInfo As IntPtr
        Public dwHeaderInfoSize As Integer
        Public lpszFileExtension As String
        Public dwExemptDelta As Integer
    End Structure

    ''' <summary>
    ''' Returns the search handle and writes the first group id into lpGroupId; because SetLastError
    ''' is set, the failure code can be read through Marshal.GetLastWin32Error.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True)> _
    Public Shared Function FindFirstUrlCacheGroup(ByVal dwFlags As Integer, ByVal dwFilter As Integer, ByVal lpSearchCondition As IntPtr, ByVal dwSearchCondition As Integer, ByRef lpGroupId As Long, ByVal lpReserved As IntPtr) As IntPtr
    End Function

    <DllImport("wininet.dll", SetLastError:=True)> _
    Public Shared Function FindNextUrlCacheGroup(ByVal hFind As IntPtr, ByRef lpGroupId As Long, ByVal lpReserved As IntPtr) As Boolean
    End Function

    <DllImport("wininet.dll", SetLastError:=True)> _
    Public Shared Function DeleteUrlCacheGroup(ByVal GroupId As Long, ByVal dwFlags As Integer, ByVal lpReserved As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The caller allocates the entry buffer; if lpcbCacheEntryInfo is too small, the call fails
    ''' and writes the needed size back, so the buffer is sized by a second call.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Ansi)> _
    Public Shared Function FindFirstUrlCacheEntry(ByVal lpszUrlSearchPattern As String, ByVal lpFirstCacheEntryInfo As IntPtr, ByRef lpcbCacheEntryInfo As Integer) As IntPtr
    End Function

    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Ansi)> _
    Public Shared Function FindNextUrlCacheEntry(ByVal hEnumHandle As IntPtr, ByVal lpNextCacheEntryInfo As IntPtr, ByRef lpcbCacheEntryInfo As Integer) As Boolean
    End Function

    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Ansi)> _
    Public Shared Function DeleteUrlCacheEntry(ByVal lpszUrlName As String) As Boolean
    End Function

End Class
