''' <summary>
''' The state that Form1's Load, drop, Apply, Undo, help and sound handlers share, and the Windows
''' calls they make.
''' </summary>
Module Module1
    Public registered As Integer
    Public mainpath As String
    Public lastemptynum As Integer
    Public lastfullnum As Integer
    Public lastfull As String
    Public lastempty As String
    Public m_hShell32 As IntPtr

    Private Const LVM_SETICONSPACING As Integer = &H1035

    Public Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Public Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Auto Function LoadString Lib "user32" (ByVal hInstance As IntPtr, ByVal uID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer) As Integer
    Public Declare Auto Function LoadLibrary Lib "kernel32" (ByVal lpFileName As String) As IntPtr
    Public Declare Function FreeLibrary Lib "kernel32" (ByVal hModule As IntPtr) As Boolean

    ''' <summary>Sets the distance between icons in a list view's large-icon view, in pixels.</summary>
    Public Sub SetListviewIconSpacing(ByVal listview As ListView, ByVal cx As Integer, ByVal cy As Integer)
        SendMessage(listview.Handle, LVM_SETICONSPACING, 0, cy * &H10000 + cx)
    End Sub
End Module
