' Stand-in for upx.exe, the executable packer, which no package serves for Windows programs. It
' only lets prepareStub run: called as upx -9 -o output input, it writes the output file as a copy
' of the input file and prints what it was asked to do.
Imports System.IO

Module Program

    Function Main(ByVal args As String()) As Integer
        Dim output As String = ""
        Dim input As String = ""
        Dim level As String = ""
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "-o" AndAlso i + 1 < args.Length Then
                i += 1
                output = args(i)
            ElseIf args(i).StartsWith("-") Then
                level = args(i)
            Else
                input = args(i)
            End If
            i += 1
        End While
        If Not File.Exists(input) OrElse output = "" Then
            Console.WriteLine("upx: usage: upx -9 -o output input")
            Return 1
        End If
        Console.WriteLine("upx: compress " & level & " " & input & " -> " & output)
        File.Copy(input, output, True)
        Return 0
    End Function

End Module
