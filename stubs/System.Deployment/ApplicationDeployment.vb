' STAND-IN for System.Deployment.Application (ClickOnce). ClickOnce deployment is Windows only and
' cannot be had here, so a program run from this stand-in is never network deployed: it can
' never check for or install an update. Only the members the update check calls are kept.
Namespace System.Deployment.Application
    Public Class InvalidDeploymentException
        Inherits System.SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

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
                Throw New InvalidDeploymentException("Application identity is not set: the program was not deployed with ClickOnce.")
            End Get
        End Property

        Public Function CheckForUpdate() As Boolean
            Throw New InvalidDeploymentException("The program was not deployed with ClickOnce.")
        End Function

        Public Function Update() As Boolean
            Throw New InvalidDeploymentException("The program was not deployed with ClickOnce.")
        End Function
    End Class
End Namespace
