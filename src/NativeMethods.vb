''' <summary>
''' Imports kernel32's TerminateProcess, which the install click uses to end matched processes.
''' </summary>
Module NativeMethods

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function TerminateProcess(hProcess As IntPtr, uExitCode As UInteger) As Boolean
    End Function
End Module
