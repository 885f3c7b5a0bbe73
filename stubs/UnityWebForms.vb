' Stand-in for the package Unity.WebForms, which no registry serves: only the member this site calls.
Imports System.Runtime.CompilerServices
Imports System.Web
Imports Microsoft.Practices.Unity

Namespace Unity.WebForms
    Public Module HttpApplicationStateExtensions
        ''' <summary>Keeps the container in the application state.</summary>
        <Extension()>
        Public Sub SetContainer(appState As HttpApplicationState, container As IUnityContainer)
            appState("UnityContainer") = container
        End Sub
    End Module
End Namespace
