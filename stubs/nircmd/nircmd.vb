' Stand-in for NirCmd (nircmd.exe), the Windows shell command tool, which no package serves. It
' does nothing but print the command it was asked to run, such as shellrefresh.

Module Program

    Sub Main(ByVal args As String())
        Console.WriteLine("NirCmd: " & String.Join(" ", args))
    End Sub

End Module
