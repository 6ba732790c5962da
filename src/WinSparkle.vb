Imports System.Runtime.InteropServices

''' <summary>
''' WinSparkle.dll is loaded when one of these functions is first called, not at startup.
''' </summary>
Public Class WinSparkle

    ''' <summary>
    ''' Each Shared declaration has no body, so a call goes straight to the native export of the
    ''' same name in WinSparkle.dll.
    ''' </summary>
    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_init() As Boolean
    End Function

    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_cleanup() As Boolean
    End Function

    ''' <summary>
    ''' With no CharSet given, the url is marshaled as an ANSI string, and the Byte result is the
    ''' export's raw return byte.
    ''' </summary>
    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_set_appcast_url(url As String) As Byte
    End Function

    ''' <summary>
    ''' Both names cross as ANSI strings, and the Boolean result is read as a four-byte Win32 BOOL.
    ''' </summary>
    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_set_app_details(company_name As String, app_name As String) As Boolean

    End Function

    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_set_registry_path(path As String) As Boolean
    End Function

    ''' <summary>
    ''' Its Boolean result is read as a four-byte Win32 BOOL.
    ''' </summary>
    <DllImport("WinSparkle.dll")> _
    Public Shared Function win_sparkle_check_update_with_ui() As Boolean
    End Function
End Class
