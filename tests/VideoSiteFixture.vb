Imports System.IO
Imports System.Net
Imports System.Reflection
Imports Xunit

''' <summary>
''' The stub video site on the loopback address that App.config names, serving a temporary folder
''' with one 25-second video that ffmpeg makes.
''' </summary>
Public Class VideoSiteFixture
    Implements IDisposable
    Public Const PREFIX As String = "http://127.0.0.1:8787/"
    Public Const TITLE As String = "Test Tune Alpha 42"
    Public ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly objListener As HttpListener

    Public Sub New()
        Directory.CreateDirectory(strFolder)
        Dim objFfmpeg As Process = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -f lavfi -i testsrc=size=160x120:rate=10:duration=25 -f lavfi -i sine=duration=25 -pix_fmt yuv420p -shortest """ & Path.Combine(strFolder, TITLE & ".mp4") & """") With {.UseShellExecute = False})
        objFfmpeg.WaitForExit()
        objListener = VideoSite.VideoSite.Start(strFolder, PREFIX)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then CacheContractForMono()
    End Sub

    ''' <summary>
    ''' Mono's WCF finds App.config's contract by its name in a cache that it fills by reading every
    ''' type of each loaded assembly; that fails on the program's, whose WPF types don't load under
    ''' Mono. The contract is put into that cache first.
    ''' </summary>
    Private Shared Sub CacheContractForMono()
        Dim asmWcf As Assembly = GetType(System.ServiceModel.ChannelFactory).Assembly
        Dim typNamed As Type = asmWcf.GetType("System.ServiceModel.Configuration.NamedConfigType")
        Dim objNamed As Object = Activator.CreateInstance(typNamed)
        objNamed.Name = "serviceBing.BingPortType"
        objNamed.Category = [Enum].ToObject(asmWcf.GetType("System.ServiceModel.Configuration.NamedConfigCategory"), 1) 'Contract
        objNamed.Type = GetType(serviceBing.BingPortType)
        asmWcf.GetType("System.ServiceModel.Configuration.ConfigUtil").GetField("cached_named_config_types", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing).Add(objNamed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        objListener.Close()
        Directory.Delete(strFolder, True)
    End Sub
End Class

<CollectionDefinition("VideoSite")>
Public Class VideoSiteCollection
    Implements ICollectionFixture(Of VideoSiteFixture)
End Class
