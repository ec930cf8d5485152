Public Class SplashScreen1

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        SuiteParent.Show()
        ' Closed rather than hidden, so the program still ends when its last window closes.
        Close()
    End Sub

End Class
