Namespace App.Kernel32Interop

    Friend Class Kernel32Methods

        Declare Auto Function GetLastError Lib "kernel32.DLL" () As Integer
        ''' <summary>
        ''' Each successful LoadLibrary needs one matching FreeLibrary. The library stays loaded
        ''' until its load count reaches zero.
        ''' </summary>
        Declare Auto Function LoadLibrary Lib "kernel32.DLL" (ByVal libraryName As String) As Integer
        Declare Auto Function FreeLibrary Lib "kernel32.DLL" (ByVal handle As Integer) As Boolean
        Declare Auto Function GetCurrentThread Lib "kernel32.DLL" () As IntPtr
        Declare Auto Function GetCurrentThreadId Lib "kernel32.DLL" () As UInteger

    End Class

End Namespace
