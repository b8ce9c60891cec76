Namespace App.Kernel32Interop

    Friend Class Kernel32Methods

        ' The error that the runtime kept from the last Declare call, which sets SetLastError.
        Shared Function GetLastError() As Integer
            Return Runtime.InteropServices.Marshal.GetLastWin32Error()
        End Function
        ''' <summary>
        ''' Each successful LoadLibrary needs one matching FreeLibrary. The library stays loaded
        ''' until its load count reaches zero.
        ''' </summary>
        Declare Auto Function LoadLibrary Lib "kernel32.DLL" (ByVal libraryName As String) As IntPtr
        Declare Auto Function FreeLibrary Lib "kernel32.DLL" (ByVal handle As IntPtr) As Boolean
        Declare Auto Function GetCurrentThread Lib "kernel32.DLL" () As IntPtr
        Declare Auto Function GetCurrentThreadId Lib "kernel32.DLL" () As UInteger

    End Class

End Namespace
