''' <summary>
''' Checks Pwd against fixed cipher text; the spaces around " ab " are not restored, and "x-1"
''' decrypts to an empty string.
''' </summary>
Public Class PwdTests
    <Fact>
    Sub EncryptPw()
        Assert.Equal("35-252", New Pwd.Pwd().EncryptPw(" ab "))
    End Sub

    <Fact>
    Sub UnEncryptPw()
        Dim p As New Pwd.Pwd()
        Assert.Equal("ab", p.UnEncryptPw("35-252"))
        Assert.Equal("", p.UnEncryptPw("x-1"))
        Dim long55 = New String("a"c, 55)
        Assert.Equal(long55, p.UnEncryptPw(p.EncryptPw(long55)))
        ' 55 characters round-trip, but 56 characters encrypt to an empty string.
        Assert.Equal("", p.EncryptPw(long55 & "a"))
    End Sub
End Class
