' Startup hook that keeps the application's splash screen on screen for at least five seconds.
Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' The value is in milliseconds, so 5000 is five seconds; it is set before the base
            ' call uses it.
            Me.MinimumSplashScreenDisplayTime = 5000
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

    End Class

End Namespace
