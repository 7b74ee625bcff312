''' <summary>
''' Empty code-behind class for the ucNotify control; it adds no members.
''' </summary>
Public Class ucNotify

End Class
