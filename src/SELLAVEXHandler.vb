''' <summary>Created by the main form and given no work by it.</summary>
Public Class SELLAVEXHandler
End Class

''' <summary>The Win32 SECURITY_ATTRIBUTES structure that CreateDirectoryK32 declares.</summary>
<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
Public Structure SECURITY_ATTRIBUTES
    Public nLength As Integer
    Public lpSecurityDescriptor As IntPtr
    Public bInheritHandle As Boolean
End Structure
