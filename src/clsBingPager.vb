''' <summary>
''' This class declares no members, so an instance holds nothing.
''' </summary>
Public Class clsBingPager

End Class
