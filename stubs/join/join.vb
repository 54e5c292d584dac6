' Stand-in for join.exe, the command-line tool that joins files. It does the real work: it writes
' its 4th argument as the bytes of the 1st, 2nd and 3rd files one after another, and prints a
' "done/total bytes copied" line as it copies. A missing input prints an Error line and leaves no
' output file.
Imports System.IO

Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 4 Then
            Console.WriteLine("Error: usage: join first second third output")
            Return 1
        End If
        Dim total As Long = 0
        For i As Integer = 0 To 2
            If Not File.Exists(args(i)) Then
                Console.WriteLine("Error: cannot find " & args(i))
                Return 1
            End If
            total += New FileInfo(args(i)).Length
        Next

        Dim done As Long = 0
        Dim buffer(65535) As Byte
        Using output As FileStream = File.Create(args(3))
            For i As Integer = 0 To 2
                Using input As FileStream = File.OpenRead(args(i))
                    Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                    While count > 0
                        output.Write(buffer, 0, count)
                        done += count
                        Console.WriteLine(done & "/" & total & " bytes copied (" & Path.GetFileName(args(i)) & ")")
                        count = input.Read(buffer, 0, buffer.Length)
                    End While
                End Using
            Next
        End Using
        Return 0
    End Function

End Module
