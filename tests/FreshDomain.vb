<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Mono's registry keeps the MONO_REGISTRY_PATH that it read first, and the values that it loaded,
''' for the life of an AppDomain. So each PCDInfo test runs in a domain of its own, with a fresh
''' registry folder and the principal that the VB application framework sets, while a timer closes
''' any message box that the code under test shows and fails the test.
''' </summary>
Public Class FreshDomain
    Inherits MarshalByRefObject

    ''' <summary>
    ''' test gets a fresh folder for its files.
    ''' </summary>
    Public Shared Sub Run(ByVal test As Action(Of String))
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim domain As AppDomain = AppDomain.CreateDomain(folder, Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim inside As FreshDomain = CType(domain.CreateInstanceAndUnwrap(GetType(FreshDomain).Assembly.FullName, GetType(FreshDomain).FullName), FreshDomain)
            Dim failure As String = inside.Execute(test, folder)
            If failure IsNot Nothing Then Throw New Sdk.XunitException(failure)
        Finally
            AppDomain.Unload(domain)
            Directory.Delete(folder, True)
        End Try
    End Sub

    Public Function Execute(ByVal test As Action(Of String), ByVal folder As String) As String
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(folder, "registry"))
        AppDomain.CurrentDomain.SetPrincipalPolicy(Security.Principal.PrincipalPolicy.WindowsPrincipal)
        Dim messageBox As String = Nothing
        Using guard As New Timer With {.Interval = 1000}
            AddHandler guard.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(form) form.Modal).ToList()
                                           messageBox = box.Text
                                           box.Close()
                                       Next
                                   End Sub
            guard.Start()
            Try
                test(folder)
            Catch ex As Exception
                Return ex.ToString()
            End Try
        End Using
        If messageBox IsNot Nothing Then Return "The code under test showed a message box: " & messageBox
        Return Nothing
    End Function

End Class
