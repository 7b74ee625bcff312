Imports System.Net
Imports System.Text

''' <summary>
''' Answers one request on the loopback address with a given page, for the page readers' tests on
''' pages that the stub video site does not make.
''' </summary>
Public Class PageServer
    Implements IDisposable
    Public Const URL As String = "http://127.0.0.1:8788/watch?v=page"
    Private ReadOnly objListener As New HttpListener

    Public Sub New(ByVal strPage As String)
        objListener.Prefixes.Add("http://127.0.0.1:8788/")
        objListener.Start()
        Threading.Tasks.Task.Run(Sub()
                                     Dim objResponse As HttpListenerResponse = objListener.GetContext().Response
                                     Dim bytPage As Byte() = Encoding.UTF8.GetBytes(strPage)
                                     objResponse.OutputStream.Write(bytPage, 0, bytPage.Length)
                                     objResponse.Close()
                                 End Sub)
    End Sub

    ''' <summary>
    ''' A page titled "Many Links" that offers strLink 22 times, as the watch pages list formats.
    ''' </summary>
    Public Shared Function ManyLinks(ByVal strLink As String) As String
        Return "<title>Many Links</title>" & String.Concat(Enumerable.Repeat("url=" & strLink & "&itag=18,", 22))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        objListener.Close()
    End Sub
End Class
