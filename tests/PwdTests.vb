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
    End Sub
End Class
