' Wraps the SGSLM.dll licensing library through Declare entry points and exposes shared helpers
' over it. InitLib and ResetLib pass straight through to the library's init and cleanup calls.
' IsValid asks for an expiry date for a feature and version, then judges how much time remains.
' Each fingerprint property makes its own library call and returns one of the two codes it fills.
Imports System.Runtime.InteropServices

Friend NotInheritable Class SafeNativeMethods

    Private Sub New()
    End Sub

    Private Declare Ansi Function SGSLM_init Lib "SGSLM.dll" Alias "vbaSGSLM_init" (ByRef path As String) As Integer

    Private Declare Ansi Function SGSLM_getFingerprint Lib "SGSLM.dll" Alias "vbaSGSLM_getFingerprint" (<MarshalAs(UnmanagedType.AnsiBStr)> ByRef lockCodeInternal As String, <MarshalAs(UnmanagedType.AnsiBStr)> ByRef lockCodeExternal As String) As Integer

    Private Declare Ansi Function SGSLM_getDate Lib "SGSLM.dll" Alias "vbaSGSLM_getDate" (ByRef feature As String, ByRef version As String, <MarshalAs(UnmanagedType.AnsiBStr)> ByRef info As String) As Integer

    Private Declare Ansi Function SGSLM_cleanup Lib "SGSLM.dll" Alias "vbaSGSLM_cleanup" () As Integer

    Public Shared Function IsValid(ByVal feature As String, ByVal version As String, ByRef info As String) As Boolean

        ' A null or empty feature returns False without calling the library.
        If feature Is Nothing Then
            Return False
        End If

        If feature = "" Then
            Return False
        End If

        ' A null version is sent as an empty string.
        If version Is Nothing Then
            version = ""
        End If

        Dim errcode As Long
        errcode = SGSLM_getDate(feature, version, info)
        Dim valid As Boolean = False

        If errcode = 0 Then

            Dim today As Date = Date.Now().Date
            ' Only runs on error code 0; info is parsed with the current culture's date rules.
            Dim expir As Date = Date.Parse(info)
            Dim diff As TimeSpan = expir - today
            ' CInt rounds the day count. For example, an expiry 31 days after today gives 31 and
            ' is valid, while exactly 30 is not.
            Dim giorni As Integer = CInt(diff.TotalDays)
            If giorni > 30 Then
                valid = True
            End If

        End If

        Return valid
    End Function

    Public Shared Function InitLib(ByVal Path As String) As Long
        Return SGSLM_init(Path)
    End Function

    Public Shared Function ResetLib() As Long
        Return SGSLM_cleanup()
    End Function

    Public Shared ReadOnly Property FingerprintInternal() As String
        Get
            Dim lockCodeInternal As String = ""
            Dim lockCodeExternal As String = ""
            ' The return code is discarded.
            SGSLM_getFingerprint(lockCodeInternal, lockCodeExternal)
            Return lockCodeInternal
        End Get
    End Property

    Public Shared ReadOnly Property FingerprintExternal() As String
        Get
            Dim lockCodeInternal As String = ""
            Dim lockCodeExternal As String = ""
            SGSLM_getFingerprint(lockCodeInternal, lockCodeExternal)
            Return lockCodeExternal
        End Get
    End Property

End Class
