' Closes the help window when its close image is clicked.
Partial Public Class winHelpWithPaypal
    Private Sub imgClosewinPPHelp_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles imgClosewinPPHelp.MouseLeftButtonUp
        Me.Close()

    End Sub
End Class
