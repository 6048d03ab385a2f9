' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment, written for
' ObdeRa from its callers. Mono's System.Deployment assembly has no such type, so any method
' naming it throws TypeLoadException. A program run here is never network deployed.
Namespace System.Deployment.Application
    Public NotInheritable Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidOperationException("The application is not network deployed.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version
    End Class
End Namespace
