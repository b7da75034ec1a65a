''' <summary>
''' Runs MainForm after setting the domain's principal policy to Windows principals.
''' </summary>
Public Module Program

    Public Sub Main()
        AppDomain.CurrentDomain.SetPrincipalPolicy(Security.Principal.PrincipalPolicy.WindowsPrincipal)
        Application.Run(New MainForm)
    End Sub

End Module
