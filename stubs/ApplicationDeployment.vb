' Stand-in for System.Deployment (ClickOnce), which Mono does not have. The program is never
' network-deployed here, so CurrentDeployment throws as the real one does in that case.
Namespace Global.System.Deployment.Application
    Public Class ApplicationDeployment

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidOperationException("Application is not network deployed.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion As Version

    End Class
End Namespace
