Imports Xunit

Public Class URLDecodeTests
    <Fact>
    Public Sub DecodeStringTwiceGivesThePlainLink()
        Dim objDecoder As New clsURLDecode
        Dim strOnce As String = objDecoder.DecodeString("url%253Dhttp%25253A%25252F%25252F")
        Assert.Equal("url=http://", objDecoder.DecodeString(strOnce))
        ' %25 turns into % before the codes after it are replaced, those before it stay
        Assert.Equal("a%20", objDecoder.DecodeString("%2561%2520"))
    End Sub
End Class
