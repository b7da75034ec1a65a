''' <summary>
''' Stand-in of the host program, for this machine, where the host cannot run.
''' "install FOLDER VERSION..." writes an executable PCDLRN.exe with each file version in a folder
''' of its own and registers it as the host's installer would; the last version is registered as
''' the last executed one. "run" shows the host's main window until the process is stopped.
''' </summary>
Public Module Program

    Private Const WindowClass As String = "WilcoxAssociatesIncPC-DMISWndClass"

    <StructLayout(LayoutKind.Sequential)>
    Private Structure XClassHint
        Public res_name As IntPtr
        Public res_class As IntPtr
    End Structure

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal displayName As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XCreateSimpleWindow Lib "libX11" (ByVal display As IntPtr, ByVal parent As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal width As UInteger, ByVal height As UInteger, ByVal borderWidth As UInteger, ByVal border As IntPtr, ByVal background As IntPtr) As IntPtr
    Private Declare Function XSetClassHint Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef hint As XClassHint) As Integer
    Private Declare Function XMapWindow Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11" (ByVal display As IntPtr) As Integer

    Public Function Main(ByVal args() As String) As Integer
        If args.Length > 1 AndAlso args(0) = "install" Then
            For Each exe As String In Install(args(1), args.Skip(2).ToArray())
                Console.WriteLine(exe)
            Next
            Return 0
        ElseIf args.Length = 1 AndAlso args(0) = "run" Then
            Run()
            Return 0
        End If
        Console.Error.WriteLine("usage: HostStandIn.exe install FOLDER VERSION... | run")
        Return 2
    End Function

    ''' <summary>
    ''' The Uninstall node that the host's installer writes to and PCDInfo reads: a 64-bit process
    ''' reads the Wow6432Node one.
    ''' </summary>
    Public Function UninstallNode() As String
        If IntPtr.Size = 8 Then Return "SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Uninstall"
        Return "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
    End Function

    ''' <summary>
    ''' Returns the paths of the executables written, in the order of the versions.
    ''' </summary>
    Public Function Install(ByVal folder As String, ByVal ParamArray versions() As String) As List(Of String)
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH")) Then
            Throw New InvalidOperationException("Set MONO_REGISTRY_PATH to the folder that the registry data goes to.")
        End If
        Dim executables As New List(Of String)
        For Each version As String In versions
            Dim exe As String = WriteExecutable(Path.Combine(Path.GetFullPath(folder), version), version)
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(UninstallNode() & "\PC-DMIS " & version)
                key.SetValue("DisplayIcon", """" & exe & """")
            End Using
            executables.Add(exe)
        Next
        If executables.Count > 0 Then
            Dim clsid As String = Guid.NewGuid().ToString("B").ToUpperInvariant()
            Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey("PCDLRN.Application\CLSID")
                key.SetValue("", clsid)
            End Using
            Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey("CLSID\" & clsid & "\LocalServer32")
                key.SetValue("", executables(executables.Count - 1))
            End Using
        End If
        Return executables
    End Function

    Private Function WriteExecutable(ByVal folder As String, ByVal version As String) As String
        Directory.CreateDirectory(folder)
        Dim builder As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("PCDLRN"), AssemblyBuilderAccess.Save, folder)
        builder.SetCustomAttribute(New CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), New Object() {version}))
        builder.DefineVersionInfoResource()
        builder.DefineDynamicModule("PCDLRN.exe", "PCDLRN.exe")
        builder.Save("PCDLRN.exe")
        Return Path.Combine(folder, "PCDLRN.exe")
    End Function

    Private Sub Run()
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        If display = IntPtr.Zero Then
            Console.Error.WriteLine("No X display.")
            Environment.Exit(1)
        End If
        Dim window As IntPtr = XCreateSimpleWindow(display, XDefaultRootWindow(display), 0, 0, 320, 200, 0, IntPtr.Zero, IntPtr.Zero)
        Dim hint As New XClassHint With {.res_name = Marshal.StringToHGlobalAnsi("PCDLRN"), .res_class = Marshal.StringToHGlobalAnsi(WindowClass)}
        XSetClassHint(display, window, hint)
        XMapWindow(display, window)
        XFlush(display)
        Console.WriteLine("The host's window is up.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
