' Stand-in for Microsoft.OneCode.Utilities.NativeMethods: the Win32 console functions, declared
' as they are in kernel32.
Namespace Microsoft.OneCode.Utilities

    Public NotInheritable Class NativeMethods
        Public Declare Function AllocConsole Lib "kernel32" () As Boolean
        Public Declare Function FreeConsole Lib "kernel32" () As Boolean
    End Class

End Namespace
