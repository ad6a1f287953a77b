''' <summary>
''' Turns a password into dash-separated numbers and back again. EncryptPw and UnEncryptPw step
''' through the same base/adder sequence, so decoding needs the same system default encoding used
''' for encoding. Either function returns an empty string on any error.
''' </summary>
Public Class Pwd


    Public Sub New()

    End Sub

    Public Function EncryptPw(ByVal sYpw As String) As String
        On Error GoTo ErrorHandler

        Dim aYbytes As Byte()
        aYbytes = System.Text.Encoding.Default.GetBytes(sYpw.Trim)
        Dim i As Long
        Dim sYnpw As String = ""
        Dim base As Long = 8
        Dim adder As Long = 2
        ' For the first byte, i = 8 and base = 8, so "A" (65) becomes (65 Xor 64) + 2 = 3. Then
        ' base becomes 16 and adder becomes 10 for the next byte.
        For i = 8 To UBound(aYbytes) + 8
            If i = 8 Then
                sYnpw = CStr((aYbytes(i - 8) Xor (i * base)) + adder)
            Else
                sYnpw = sYnpw + "-" + CStr((aYbytes(i - 8) Xor (i * base)) + adder)
            End If
            base = base + base
            adder = (base - i) + adder
        Next
        Return sYnpw
ErrorHandler:
        Return ""
    End Function

    Public Function UnEncryptPw(ByVal sYpw As String) As String
        On Error GoTo ErrorHandler
        Dim aYbytes() As Byte
        Dim i As Long
        Dim sYxpw() As String = Split(Trim(sYpw), "-")
        ReDim aYbytes(UBound(sYxpw))
        Dim base As Long = 8
        Dim adder As Long = 2
        For i = 8 To UBound(sYxpw) + 8
            aYbytes(i - 8) = (CLng(sYxpw(i - 8)) - adder) Xor (i * base)
            base = base + base
            adder = (base - i) + adder

        Next
        Return System.Text.Encoding.Default.GetString(aYbytes)
ErrorHandler:
        Return ""
    End Function


End Class
