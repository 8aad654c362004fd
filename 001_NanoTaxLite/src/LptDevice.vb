' Declares kernel32 entry points for mapping DOS device names and for opening and closing file
' handles. It also declares the Win32 flag values those calls take, all inside a disposable class.
' Private fields hold a device name, a mapped folder, the current mapped file path, a change flag
' and a last-modified time. The public members Initialize, Release, the shared ReleaseAll and
' Dispose have empty bodies, apart from Initialize returning True. The private helpers return
' fixed results, either True or Nothing, without touching any device.
Imports System.Runtime.InteropServices
Imports System.IO

Public Class LptDevice
    Implements IDisposable

#Region "PInvoke declarations"

    ''' <summary>
    ''' dwFlags takes an Or of the DDD_* constants below, and the Win32 nonzero success result is
    ''' marshaled as True.
    ''' </summary>
    <DllImport("kernel32.dll")> _
    Private Shared Function DefineDosDevice(ByVal dwFlags As UInt32, ByVal lpDeviceName As String, ByVal lpTargetPath As String) As Boolean
    End Function
    'Calls the Win32 API CloseHandle to close an open handle to a FileStream.
    <DllImport("kernel32.dll")> _
    Private Shared Function CloseHandle(ByVal hFile As Long) As Long
    End Function
    'Calls the Win32 API CreateFile to return a handle to a FileStream.
    <DllImport("kernel32.dll")> _
    Private Shared Function CreateFile(ByVal lpFileName As String, _
                                       ByVal dwDesiredAccess As Long, _
                                       ByVal dwShareMode As Long, _
                                       ByVal lpSecurityAttributes As Long, _
                                       ByVal dwCreationDisposition As Long, _
                                       ByVal dwFlagsAndAttributes As Long, _
                                       ByVal hTemplateFile As Long) As Long
    End Function

#End Region

#Region "Constants"
#Region " API Constants Declarations "

    ''' <summary>
    ''' These are bit flags for DefineDosDevice. For example, DDD_REMOVE_DEFINITION Or
    ''' DDD_EXACT_MATCH_ON_REMOVE is &amp;H6, which removes only the mapping whose target matches
    ''' lpTargetPath exactly.
    ''' </summary>
    Private Const DDD_RAW_TARGET_PATH As Integer = &H1
    Private Const DDD_REMOVE_DEFINITION As Integer = &H2
    Private Const DDD_EXACT_MATCH_ON_REMOVE As Integer = &H4
    Private Const DDD_NO_BROADCAST_SYSTEM As Integer = &H8
    Private Const DDD_LUID_BROADCAST_DRIVE As Integer = &H10
    '********************************************
    Private Const GENERIC_READ As Long = &H80000000L
    ''' <summary>
    ''' These are access masks for dwDesiredAccess and can be combined, so GENERIC_READ Or
    ''' GENERIC_WRITE gives &amp;HC0000000. GENERIC_READ above carries the L suffix because
    ''' &amp;H80000000 alone is an Integer literal equal to -2147483648, while the suffix keeps it
    ''' as the positive Long 2147483648.
    ''' </summary>
    Private Const GENERIC_WRITE As Long = &H40000000
    Private Const GENERIC_EXECUTE As Long = &H20000000
    Private Const GENERIC_ALL As Long = &H10000000
    '********************************************
    Private Const CREATE_NEW As Integer = 1
    ''' <summary>
    ''' Creation dispositions are single values, not bits, so exactly one is passed. OPEN_EXISTING
    ''' (3) makes CreateFile fail when the path does not exist, while CREATE_ALWAYS (2) overwrites
    ''' an existing file.
    ''' </summary>
    Private Const CREATE_ALWAYS As Integer = 2
    Private Const OPEN_EXISTING As Integer = 3
    Private Const OPEN_ALWAYS As Integer = 4
    Private Const TRUNCATE_EXISTING As Integer = 5
    '********************************************
    Private Const FILE_SHARE_READ As Integer = &H1
    ''' <summary>
    ''' These share-mode bits combine, so FILE_SHARE_READ Or FILE_SHARE_WRITE is &amp;H3.
    ''' </summary>
    Private Const FILE_SHARE_WRITE As Integer = &H2
    Private Const FILE_SHARE_DELETE As Integer = &H4
    '********************************************
    Private Const FILE_ATTRIBUTE_READONLY As Integer = &H1
    Private Const FILE_ATTRIBUTE_HIDDEN As Integer = &H2
    Private Const FILE_ATTRIBUTE_SYSTEM As Integer = &H4
    Private Const FILE_ATTRIBUTE_DIRECTORY As Integer = &H10
    Private Const FILE_ATTRIBUTE_ARCHIVE As Integer = &H20
    Private Const FILE_ATTRIBUTE_DEVICE As Integer = &H40
    Private Const FILE_ATTRIBUTE_NORMAL As Integer = &H80
    Private Const FILE_ATTRIBUTE_TEMPORARY As Integer = &H100
    Private Const FILE_ATTRIBUTE_SPARSE_FILE As Integer = &H200
    Private Const FILE_ATTRIBUTE_REPARSE_POINT As Integer = &H400
    Private Const FILE_ATTRIBUTE_COMPRESSED As Integer = &H800
    Private Const FILE_ATTRIBUTE_OFFLINE As Integer = &H1000
    Private Const FILE_ATTRIBUTE_NOT_CONTENT_INDEXED As Integer = &H2000
    Private Const FILE_ATTRIBUTE_ENCRYPTED As Integer = &H4000
    '********************************************
    Private Const FILE_NOTIFY_CHANGE_FILE_NAME As Integer = &H1
    Private Const FILE_NOTIFY_CHANGE_DIR_NAME As Integer = &H2
    Private Const FILE_NOTIFY_CHANGE_ATTRIBUTES As Integer = &H4
    Private Const FILE_NOTIFY_CHANGE_SIZE As Integer = &H8
    Private Const FILE_NOTIFY_CHANGE_LAST_WRITE As Integer = &H10
    Private Const FILE_NOTIFY_CHANGE_LAST_ACCESS As Integer = &H20
    Private Const FILE_NOTIFY_CHANGE_CREATION As Integer = &H40
    Private Const FILE_NOTIFY_CHANGE_SECURITY As Integer = &H100
    '********************************************
    Private Const FILE_ACTION_ADDED As Integer = &H1
    ''' <summary>
    ''' Unlike the notify filters above, these action codes are consecutive values from 1 to 5 and
    ''' are compared for equality rather than masked.
    ''' </summary>
    Private Const FILE_ACTION_REMOVED As Integer = &H2
    Private Const FILE_ACTION_MODIFIED As Integer = &H3
    Private Const FILE_ACTION_RENAMED_OLD_NAME As Integer = &H4
    Private Const FILE_ACTION_RENAMED_NEW_NAME As Integer = &H5
    '********************************************
    Private Const FILE_CASE_SENSITIVE_SEARCH As Integer = &H1
    Private Const FILE_CASE_PRESERVED_NAMES As Integer = &H2
    Private Const FILE_UNICODE_ON_DISK As Integer = &H4
    Private Const FILE_PERSISTENT_ACLS As Integer = &H8
    Private Const FILE_FILE_COMPRESSION As Integer = &H10
    Private Const FILE_VOLUME_QUOTAS As Integer = &H20
    Private Const FILE_SUPPORTS_SPARSE_FILES As Integer = &H40
    Private Const FILE_SUPPORTS_REPARSE_POINTS As Integer = &H80
    Private Const FILE_SUPPORTS_REMOTE_STORAGE As Integer = &H100
    Private Const FILE_VOLUME_IS_COMPRESSED As Integer = &H8000
    Private Const FILE_SUPPORTS_OBJECT_IDS As Integer = &H10000
    Private Const FILE_SUPPORTS_ENCRYPTION As Integer = &H20000
    Private Const FILE_NAMED_STREAMS As Integer = &H40000
    Private Const FILE_READ_ONLY_VOLUME As Integer = &H80000
    ''' <summary>
    ''' -1 is the handle value CreateFile returns when it fails.
    ''' </summary>
    Private Const INVALID_HANDLE_VALUE As Integer = -1
#End Region ' API Constants' End API Constants Declarations
#End Region

#Region "Variables Declarations"
    Private m_sName As String
    Private m_sMappedFolder As String
    Private m_sCurrentMappedFileWithPath As String
    Private m_bChangeDetected As Boolean
    Private m_LastModifiedOn As Date
#End Region

#Region "Functions Declarations"
    ''' <summary>
    ''' Returns immediately and uses neither the port name nor the file list.
    ''' </summary>
    Public Shared Sub ReleaseAll(ByVal lptname As String, ByVal afiles As String())

    End Sub

    ''' <summary>
    ''' needed for TaxMate implementation
    ''' </summary>
    ''' <param name="sDeviceNumber"></param>
    ''' <param name="sMappedFolder"></param>
    Public Function Initialize(ByVal sDeviceNumber As String, ByVal sMappedFolder As String) As Boolean

        ' Reports success for any device number and folder without reading either argument.
        Return True
    End Function
    Public Sub Release()

    End Sub
    Private Sub MonitorChanges()

    End Sub
    Private Function SetupDevice() As Boolean

        ' Always reports success.
        Return True
    End Function
    Private Function GenerateUniqueFileName(ByVal sMappedPath As String) As String

        ' Yields Nothing for any input path.
        Return Nothing
    End Function
    Private Function FileIsOpennedForWrite() As Boolean


        ' These are local OpenFile-style mode and share values. The three OF_SHARE_* constants
        ' have no As clause, so each takes the Integer type of its literal.
        Const OF_READ As Integer = 0
        Const OF_WRITE As Integer = 1
        Const OF_READWRITE As Integer = 2
        Const OF_SHARE_EXLUSIVE = &H10
        Const OF_SHARE_DENY_WRITE = &H20
        Const OF_SHARE_DENY_READ = &H30
        Const HFILE_ERROR As Integer = -1
        ' The result starts as True and nothing changes it, so the method always reports the file
        ' as open for writing.
        Dim bIsOpennedForWrite As Boolean = True

        Return bIsOpennedForWrite
    End Function
    Private Function GetMappedFolder() As String

        ' Yields Nothing on every call.
        Return Nothing
    End Function

    ''' <summary>
    ''' Assigns through the ByRef target and returns the same value, so an assignment can sit inside
    ''' an expression. For example, While InlineAssignHelper(n, s.Read(buf, 0, 512)) &gt; 0 stores
    ''' the count and tests it in one step.
    ''' </summary>
    Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value
    End Function

    ''' <summary>
    ''' Returns without releasing anything and does not call the Dispose(Boolean) overload below.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

    End Sub


#End Region

End Class
