Imports Xunit

Public Class URLDecodeTests
    <Fact>
    Public Sub DecodeStringTwiceGivesThePlainLink()
        Dim objDecoder As New clsURLDecode
        Dim strOnce As String = objDecoder.DecodeString("url%253Dhttp%253A%252F%252F")
        Assert.Equal("url=http://", objDecoder.DecodeString(strOnce))
        ' each pass takes off one encoding: a code that %25 gives stays for the next pass
        Assert.Equal("%61%20", objDecoder.DecodeString("%2561%2520"))
    End Sub
End Class
