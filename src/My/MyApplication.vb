' Serves the Framework_Controls_ProgressBar assembly from embedded resource bytes whenever normal
' loading fails, hooking resolution at application startup.
Imports System.Reflection
Namespace My
Partial Class MyApplication

    Private ProgressBarAssembly As Assembly

    Private Sub AppStart(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, New ResolveEventHandler(AddressOf ResolveAssemblies)
    End Sub

    Private Function ResolveAssemblies(sender As Object, e As ResolveEventArgs) As Assembly
        Dim eAssemblyName As New System.Reflection.AssemblyName(e.Name)
        If eAssemblyName.Name = "Framework_Controls_ProgressBar" Then
            ' Loaded once and cached, so later resolve events reuse one Assembly instead of
            ' loading duplicate copies.
            If ProgressBarAssembly Is Nothing Then ProgressBarAssembly = System.Reflection.Assembly.Load(My.Resources.Framework_Controls_ProgressBar)
            Return ProgressBarAssembly
        End If
        ' Returning Nothing leaves the name unresolved, so any other assembly fails to load as
        ' usual.
        Return Nothing
    End Function
    
End Class
End Namespace
