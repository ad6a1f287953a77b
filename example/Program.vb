''' <summary>
''' Encrypts each command-line argument and prints it, its cipher text and the decrypted result.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim p As New Pwd.Pwd()
        For Each w In args
            Dim c = p.EncryptPw(w)
            Console.WriteLine(w & " " & c & " " & p.UnEncryptPw(c))
        Next
    End Sub
End Module
