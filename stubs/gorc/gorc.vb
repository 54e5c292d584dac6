' Stand-in for GoRC (gorc.exe), the Windows resource compiler, which no package serves. Called as
' gorc /r output.res input.rc, it writes nothing: it prints what it was asked to do and the VALUE
' lines of the .rc file, so a run shows the version strings that reached it.
Imports System.IO

Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 OrElse Not File.Exists(args(2)) Then
            Console.WriteLine("GoRC: usage: gorc /r output.res input.rc")
            Return 1
        End If
        Console.WriteLine("GoRC: compile " & args(2) & " to " & args(1))
        For Each line As String In File.ReadAllLines(args(2))
            If line.Trim().StartsWith("VALUE ") Then Console.WriteLine("GoRC: " & line.Trim())
        Next
        Return 0
    End Function

End Module
