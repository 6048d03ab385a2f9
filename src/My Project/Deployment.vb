Namespace My
    ' Mono's System.Deployment lacks ApplicationDeployment, so My.Application.Deployment comes
    ' from the stand-in in stubs/ instead of the framework's.
    Partial Friend Class MyApplication
        Public Shadows ReadOnly Property Deployment As System.Deployment.Application.ApplicationDeployment
            Get
                Return System.Deployment.Application.ApplicationDeployment.CurrentDeployment
            End Get
        End Property
    End Class
End Namespace
