' Stand-in for ResHacker.exe, the Windows resource editor, which no package serves. It only lets
' prepareStub run: it writes the output file as a copy of the input file and prints what it was
' asked to do. The call is ResHacker -addoverwrite|-delete "input","output"[,"resource"],type,name,lang
' and its quoted part may reach it split at spaces, so the arguments are joined back first.
Imports System.IO

Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.WriteLine("ResHacker: usage: ResHacker -addoverwrite|-delete input,output,...")
            Return 1
        End If
        Dim parts As String() = String.Join(" ", args, 1, args.Length - 1).Split(","c)
        For i As Integer = 0 To parts.Length - 1
            parts(i) = parts(i).Trim().Trim(""""c)
        Next
        If parts.Length < 2 OrElse Not File.Exists(parts(0)) Then
            Console.WriteLine("ResHacker: cannot open " & parts(0))
            Return 1
        End If
        Dim command As String = args(0).TrimStart("-"c)
        If command = "addoverwrite" AndAlso parts.Length >= 6 Then
            Console.WriteLine("ResHacker: addoverwrite " & parts(3) & "," & parts(4) & "," & parts(5) & " from " & parts(2) & " into " & parts(0) & " -> " & parts(1))
        Else
            Console.WriteLine("ResHacker: " & command & " " & String.Join(",", parts, 2, parts.Length - 2) & " in " & parts(0) & " -> " & parts(1))
        End If
        File.Copy(parts(0), parts(1), True)
        Return 0
    End Function

End Module
