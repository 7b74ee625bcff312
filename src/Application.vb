''' <summary>
''' Serves as the WPF application class, deriving from System.Windows.Application without adding
''' members.
''' </summary>
Public Class Application
    Inherits System.Windows.Application


End Class
