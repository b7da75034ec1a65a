' Finds installed copies of a measurement application and turns each executable's file version
' into labels and data-folder paths. The constructor reads the class registration under
' HKEY_CLASSES_ROOT to find the last registered server executable. It converts that executable's
' version into a registry label and keeps it in RegistryNode. AllInstalledValidPCDVersions scans
' the Uninstall registry subkeys for existing executables.
' AllInstalledValidPCDVersionsWithTKSupport filters such a list of paths by file version, and both
' methods refill and return private lists. Most version-to-label methods group the file's minor
' part in threes (0–2, 3–5, 6–8, 9–11) to choose an MR suffix, though GetThePCDVersionString uses
' the minor part directly for 2011 and later.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Public Class PCDInfo

    ''' <summary>
    ''' The alias selects the ANSI entry point, so the path comes back as single-byte characters in
    ''' the passed string buffer. The function returns nonzero when it succeeds.
    ''' </summary>
    Private Declare Function SHGetPathFromIDList Lib "shell32" Alias "SHGetPathFromIDListA" (ByVal pidl As IntPtr, ByVal pszPath As String) As Integer
    ''' <summary>
    ''' The item identifier written to pidl is allocated by the shell and must be released with
    ''' CoTaskMemFree once the path has been read.
    ''' </summary>
    Private Declare Function SHGetSpecialFolderLocation Lib "shell32" (ByVal hwndOwner As IntPtr, ByVal nFolder As Integer, ByRef pidl As IntPtr) As Integer
    Private Declare Sub CoTaskMemFree Lib "ole32" (ByVal pv As IntPtr)
    ''' <summary>
    ''' Sizes the space-filled buffer handed to SHGetPathFromIDList, matching the classic Windows
    ''' path length limit.
    ''' </summary>
    Private Const MAX_PATH As Integer = 260
    Private Const S_OK As Short = 0

    ''' <summary>
    ''' Auto lets the runtime pick the Unicode or ANSI entry point. GetApplication passes Nothing as
    ''' the window name, so only the class name is matched.
    ''' </summary>
    Private Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpWindowName As String) As IntPtr

    ''' <summary>
    ''' Set once by the constructor from GetRegistryString. It is empty when no class registration
    ''' is found or when the version has no mapped label.
    ''' </summary>
    Public RegistryNode As String

    ''' <summary>
    ''' Used only by GetTheFolderName, and only in its fallback branch, to choose between the
    ''' executable's folder and a per-user subfolder of it.
    ''' </summary>
    Enum EnumFolder
        CUSTOMIZEFOLDER = 0
        DEBUGFILEFOLDER
    End Enum

    ''' <summary>
    ''' Cleared and refilled on every call and returned by reference, so a list a caller got earlier
    ''' changes when the method runs again.
    ''' </summary>
    Private _AllInstalledValidPCDVersions As New List(Of String)

    Private _AllInstalledValidPCDVersionsWithTKSupport As New List(Of String)

    ''' <summary>
    ''' Touches the registry during construction, so a registry error already shows a message box
    ''' here.
    ''' </summary>
    Public Sub New()
        RegistryNode = GetRegistryString
    End Sub

    ''' <summary>
    ''' Reads the default value of the PCDLRN.Application\CLSID key to get the class id. It then
    ''' reads the default value of CLSID\&lt;id&gt;\LocalServer32, which holds the registered server
    ''' executable. It returns Nothing if either key is missing or an error occurs.
    ''' </summary>
    Public Function GetFullnameOfLasTExecutedPCDVersion() As String
        'to find the Fullname of the latest executed PCD version (2010 MR1 and up)
        GetFullnameOfLasTExecutedPCDVersion = Nothing
        Try
            Dim pKey As Microsoft.Win32.RegistryKey
            pKey = My.Computer.Registry.ClassesRoot.OpenSubKey("PCDLRN.Application\CLSID\", False)
            If pKey IsNot Nothing Then
                Dim sCore As String
                ' GetValue("") reads the key's default value; if that value is absent, ToString on
                ' Nothing throws and the Catch below reports it.
                sCore = pKey.GetValue("").ToString
                pKey.Close()
                Dim pKeyParent As Microsoft.Win32.RegistryKey
                pKeyParent = My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\" & sCore & "\LocalServer32", False)
                If pKeyParent IsNot Nothing Then
                    GetFullnameOfLasTExecutedPCDVersion = pKeyParent.GetValue("").ToString
                    pKeyParent.Close()
                End If
            End If
        Catch ex As Exception
            GenericExeptionMessage(ex, "GetFullnameOfLasTExecutedPCDVersion")
        End Try
        Return GetFullnameOfLasTExecutedPCDVersion
    End Function

    ''' <summary>
    ''' CSIDL is a shell special-folder id. Reading curForm.Handle supplies the owner window. The
    ''' result stays "" when the shell call fails.
    ''' </summary>
    Public Function GetSpecialFolderLocation(ByVal curForm As Form, ByRef CSIDL As Integer) As String

        Dim sPath As String = String.Empty
        Dim nSize As Integer
        Dim pathIDL As IntPtr
        GetSpecialFolderLocation = ""

        ' Retrieve the item identifier for the special folder.
        If SHGetSpecialFolderLocation(curForm.Handle, CSIDL, pathIDL) = S_OK Then

            ' Create a buffer for the returned path.
            sPath = Space(MAX_PATH)

            ' Retrieve the path from the item identifier.
            nSize = SHGetPathFromIDList(pathIDL, sPath)
            ' A nonzero result means success. The text is cut at the first null character, so a
            ' buffer holding C:\Data, then a null, then padding spaces yields C:\Data.
            If nSize Then
                ' Trim off unwanted characters.
                GetSpecialFolderLocation = Left(sPath, InStr(sPath, Chr(0)) - 1)
            End If

            ' Free the memory allocated by the shell.
            CoTaskMemFree(pathIDL)
        End If
    End Function

    ''' <summary>
    ''' Picks a folder from the executable's file version. GetVersionInfo throws if the file does
    ''' not exist. For example, version 2010.8 gives &lt;sDefaultDataPath&gt;\WAI\PC-DMIS\2010 MR2,
    ''' and 2012.4 gives ...\2012 MR1.
    ''' </summary>
    Public Function GetTheFolderName(ByVal sDefaultDataPath As String, ByVal sPCDExecutable As String, ByVal FolderType As EnumFolder) As String
        'To get the DEFAULT DATA Path of PC-DMIS (to store DMR Files)
        'Note: this path can be changed by the user.  It's ok to use it to place DMR file if the user wants that
        GetTheFolderName = String.Empty
        Dim pPCD As System.Diagnostics.FileVersionInfo
        pPCD = System.Diagnostics.FileVersionInfo.GetVersionInfo(sPCDExecutable)

        Dim sPCDString As String = String.Empty

        ' Only 2010 with minor 6 or above lands here. A minor above 11 leaves sPCDString empty, so
        ' the path ends in a trailing separator.
        If pPCD.FileMajorPart = 2010 And pPCD.FileMinorPart >= 6 Then

            'Get version name
            Select Case pPCD.FileMinorPart
                Case Is = 6
                    sPCDString = pPCD.FileMajorPart & " MR2 (Tech Preview 1)"
                Case Is = 7
                    sPCDString = pPCD.FileMajorPart & " MR2 (Tech Preview 2)"
                Case Is = 8
                    sPCDString = pPCD.FileMajorPart & " MR2"
                Case Is = 9
                    sPCDString = pPCD.FileMajorPart & " MR3"
                Case Is = 10
                    sPCDString = pPCD.FileMajorPart & " MR3"
                Case Is = 11
                    sPCDString = pPCD.FileMajorPart & " MR3"
            End Select

            GetTheFolderName = sDefaultDataPath & "\WAI\PC-DMIS\" & sPCDString

        Else
            ' Later majors use the three-per-group minor mapping. For example, 2013.10 maps to
            ' "2013 MR3", and a minor of 12 or more maps to an empty label.
            If pPCD.FileMajorPart > 2010 Then

                'Get version name
                Select Case pPCD.FileMinorPart
                    Case Is = 0, 1, 2
                        sPCDString = pPCD.FileMajorPart.ToString
                    Case Is = 3, 4, 5
                        sPCDString = pPCD.FileMajorPart.ToString & " MR1"
                    Case Is = 6, 7, 8
                        sPCDString = pPCD.FileMajorPart.ToString & " MR2"
                    Case Is = 9, 10, 11
                        sPCDString = pPCD.FileMajorPart.ToString & " MR3"
                End Select

                GetTheFolderName = sDefaultDataPath & "\WAI\PC-DMIS\" & sPCDString

            Else
                ' Reached for majors before 2010 and for 2010 with minor 0–5. The result is then
                ' derived from the executable's own directory instead of the data path.
                Dim pPath As New System.IO.FileInfo(sPCDExecutable)
                If pPath IsNot Nothing Then
                    Select Case FolderType
                        Case EnumFolder.CUSTOMIZEFOLDER
                            Dim folderName As String = My.User.Name
                            Dim seps(0) As Char
                            seps(0) = "\"
                            Dim words() As String = folderName.Split(seps)
                            GetTheFolderName = pPath.DirectoryName & "\" & words(words.Length - 1)
                        Case EnumFolder.DEBUGFILEFOLDER
                            GetTheFolderName = pPath.DirectoryName
                    End Select
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the label with no space before MR. For example, version 2010.7 with private part 123
    ''' gives "2010MR2_Build123". A major part of 0, as from a file without version data, returns an
    ''' empty string.
    ''' </summary>
    Public Function GetThePCDVersionString(ByVal sPCDExecutable As String) As String
        'To get the PC-DMIS Format from the executable
        'The string could look like 2009 MR1_Build<#>  which corresponds to the way we display the PC-DMIS version in the Help About Dialog Box
        'This string was used in previous batch utility to qualify the PC-DMIS version
        GetThePCDVersionString = String.Empty
        Dim pPCD As System.Diagnostics.FileVersionInfo
        pPCD = System.Diagnostics.FileVersionInfo.GetVersionInfo(sPCDExecutable)

        If pPCD.FileMajorPart <> 0 Then
            ' If FileMajorPart is 2010, then we have something particular going on
            GetThePCDVersionString = pPCD.FileMajorPart.ToString
            ' For 2010 the minor part is grouped in threes, and minor 0–2 adds no suffix.
            If pPCD.FileMajorPart = 2010 Then
                Select Case pPCD.FileMinorPart
                    Case 0, 1, 2
                    Case 3, 4, 5
                        GetThePCDVersionString = GetThePCDVersionString & "MR1"
                    Case 6, 7, 8
                        GetThePCDVersionString = GetThePCDVersionString & "MR2"
                    Case 9, 10, 11
                        GetThePCDVersionString = GetThePCDVersionString & "MR3"
                End Select
            ElseIf pPCD.FileMajorPart >= 2011 Then
                ' From 2011 on, the minor part maps directly: 1 to MR1, 2 to MR2, 3 to MR3. Minor
                ' 0, or any minor above 3, adds nothing.
                Select Case pPCD.FileMinorPart
                    Case 0
                    Case 1
                        GetThePCDVersionString = GetThePCDVersionString & "MR1"
                    Case 2
                        GetThePCDVersionString = GetThePCDVersionString & "MR2"
                    Case 3
                        GetThePCDVersionString = GetThePCDVersionString & "MR3"
                End Select
            End If
            ' FilePrivatePart is the fourth field of the file version. It is appended as the build
            ' number only when it is nonzero.
            If pPCD.FilePrivatePart <> 0 Then
                GetThePCDVersionString = GetThePCDVersionString & "_Build" & pPCD.FilePrivatePart
            End If
        End If
    End Function

    ''' <summary>
    ''' Produces the label with a space before MR, as in "2013 MR2" for version 2013.7. For 2010,
    ''' only minor 9–11 yields a label ("2010 MR3"). Other 2010 minors, earlier majors and a major
    ''' of 0 all return an empty string.
    ''' </summary>
    Public Function GetTheRegistryString(ByVal sPCDExecutable As String) As String
        'To get the registry name based on the PC-DMIS version
        '2009 MR1 is stored in registry node "PC-DMIS 2009.1"
        'If Minor version is 1 and greater, we need the ".1"
        'Sofar, this is a Node in the Registry created at installation time
        '"Software\Microsoft\Windows\CurrentVersion\Uninstall\"
        '2008 is not currently included in this call.  We assume that nobody should be using that version any more
        GetTheRegistryString = String.Empty
        Dim pPCD As System.Diagnostics.FileVersionInfo
        pPCD = System.Diagnostics.FileVersionInfo.GetVersionInfo(sPCDExecutable)

        If pPCD.FileMajorPart <> 0 Then
            Select Case pPCD.FileMajorPart
                Case 2010
                    Select Case pPCD.FileMinorPart
                        Case 9, 10, 11
                            GetTheRegistryString = pPCD.FileMajorPart.ToString
                            GetTheRegistryString = GetTheRegistryString & " MR3"
                    End Select
                Case Is > 2010
                    '2011 and above
                    GetTheRegistryString = pPCD.FileMajorPart.ToString
                    Select Case pPCD.FileMinorPart
                        Case 0, 1, 2
                        Case 3, 4, 5
                            GetTheRegistryString = GetTheRegistryString & " MR1"
                        Case 6, 7, 8
                            GetTheRegistryString = GetTheRegistryString & " MR2"
                        Case 9, 10, 11
                            GetTheRegistryString = GetTheRegistryString & " MR3"
                    End Select
            End Select
        End If
    End Function

    Public Function GetTheFolderNameWithTheCustomizeFiles(ByVal sDefaultPathForAppData As String, ByVal sPCDExecutable As String) As String
        'la meme chose que ci-dessus sauf qu'on affiche DATA et non les fichiers pcfgx/pcprt de ce repertoire

        GetTheFolderNameWithTheCustomizeFiles = String.Empty

        Dim pPCD As System.Diagnostics.FileVersionInfo
        pPCD = System.Diagnostics.FileVersionInfo.GetVersionInfo(sPCDExecutable)

        Dim sPCDString As String = String.Empty


        ' Any major of 2010 or later with minor 6 or more takes this branch, so 2014.7 gives
        ' ...\2014 MR2. A later major with minor 0–5 falls to the ElseIf, so 2014.2 gives
        ' ...\2014.
        If pPCD.FileMajorPart >= 2010 And pPCD.FileMinorPart >= 6 Then
            'Get version name
            Select Case pPCD.FileMinorPart
                Case Is = 0
                    sPCDString = pPCD.FileMajorPart.ToString
                Case Is = 1
                    sPCDString = pPCD.FileMajorPart.ToString
                Case Is = 2
                    sPCDString = pPCD.FileMajorPart.ToString
                Case Is = 3
                    sPCDString = pPCD.FileMajorPart.ToString & " MR1"
                Case Is = 4
                    sPCDString = pPCD.FileMajorPart.ToString & " MR1"
                Case Is = 5
                    sPCDString = pPCD.FileMajorPart.ToString & " MR1"
                Case Is = 6
                    sPCDString = pPCD.FileMajorPart.ToString & " MR2"
                Case Is = 7
                    sPCDString = pPCD.FileMajorPart.ToString & " MR2"
                Case Is = 8
                    sPCDString = pPCD.FileMajorPart.ToString & " MR2"
                Case Is = 9
                    sPCDString = pPCD.FileMajorPart.ToString & " MR3"
                Case Is = 10
                    sPCDString = pPCD.FileMajorPart.ToString & " MR3"
                Case Is = 11
                    sPCDString = pPCD.FileMajorPart.ToString & " MR3"
            End Select
            GetTheFolderNameWithTheCustomizeFiles = sDefaultPathForAppData & "\WAI\PC-DMIS\" & sPCDString

        ElseIf pPCD.FileMajorPart >= 2011 Then

            'Get version name
            Select Case pPCD.FileMinorPart
                Case Is = 0, 1, 2
                    sPCDString = pPCD.FileMajorPart.ToString
                Case Is = 3, 4, 5
                    sPCDString = pPCD.FileMajorPart.ToString & " MR1"
                Case Is = 6, 7, 8
                    sPCDString = pPCD.FileMajorPart.ToString & " MR2"
                Case Is = 9, 10, 11
                    sPCDString = pPCD.FileMajorPart.ToString & " MR3"
            End Select
            GetTheFolderNameWithTheCustomizeFiles = sDefaultPathForAppData & "\WAI\PC-DMIS\" & sPCDString

        Else
            ' Reached for majors before 2010 and for 2010 with minor 0–5. It returns the
            ' executable's folder plus the short user name, as in the CUSTOMIZEFOLDER case of
            ' GetTheFolderName.
            Dim pPath As New System.IO.FileInfo(sPCDExecutable)
            If pPath IsNot Nothing Then
                Dim folderName As String = My.User.Name
                Dim seps(0) As Char
                seps(0) = "\"
                Dim words() As String = folderName.Split(seps)

                GetTheFolderNameWithTheCustomizeFiles = pPath.DirectoryName & "\" & words(words.Length - 1)
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns full paths of existing executables named by the DisplayIcon value of matching
    ''' Uninstall subkeys. On any error it shows a message and returns the paths gathered so far.
    ''' The progress bar and label are reset in Finally whether or not an error occurred.
    ''' </summary>
    Public Function AllInstalledValidPCDVersions(Optional ByVal PGB As ProgressBar = Nothing, Optional ByVal Lbl As ToolStripStatusLabel = Nothing) As List(Of String)
        'By Looking in Registry
        'This will provide a list of all valid PCD versions installed on the current machine
        'We want to make is fast and as "cool" as possible.  Let's add a progress bar and all that stuff ...
        _AllInstalledValidPCDVersions.Clear()
        Try
            Dim armach As Microsoft.Win32.RegistryKey, solist() As String

            Dim registryNode As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
            ' Is64BitOS is true in a 64-bit process, where the 32-bit Uninstall entries are found
            ' under Wow6432Node.
            If Is64BitOS() Then
                registryNode = "SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Uninstall"
            End If

            armach = My.Computer.Registry.LocalMachine.OpenSubKey(registryNode, False)
            ' If the Uninstall key cannot be opened, armach is Nothing, this call throws, and the
            ' method returns an empty list after the message.
            solist = armach.GetSubKeyNames
            armach.Close()

            If PGB IsNot Nothing Then
                With PGB
                    .Style = ProgressBarStyle.Continuous
                    ' With Value starting at 0 and Step 1, each subkey advances the bar by one,
                    ' and PerformStep stops at Maximum.
                    .Maximum = solist.Length - 1
                    .Minimum = 0
                    .Visible = True
                    .Step = 1
                    .Value = 0
                    ' The loop runs on the calling thread without processing messages, so
                    ' Parent.Refresh forces the bar to repaint immediately. The bar must have a
                    ' parent.
                    .Parent.Refresh()
                End With
            End If

            Dim i As Integer
            Dim sModule As String

            For i = 0 To solist.Length - 1
                If Lbl IsNot Nothing Then
                    Lbl.Text = "Browsing Registry for PC-DMIS versions..."
                End If

                If PGB IsNot Nothing Then
                    PGB.PerformStep()
                    PGB.Parent.Refresh()
                End If

                sModule = solist(i)
                ' The prefix test compares ordinally and ignores case, so subkey names differing
                ' only in letter case also match.
                If sModule.StartsWith("PC-DMIS 2", StringComparison.OrdinalIgnoreCase) Then
                    'Check the icon path for module

                    Dim pKeyParent As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(registryNode & "\" & sModule, False)
                    ' A matching key without DisplayIcon gives an empty path, which is skipped.
                    Dim installNode As String = pKeyParent.GetValue("DisplayIcon", "").ToString
                    pKeyParent.Close()
                    ' Quotes are stripped and doubled backslashes collapsed, so a value of
                    ' "C:\\App\\app.exe" wrapped in quotes becomes C:\App\app.exe before the file
                    ' is checked.
                    installNode = installNode.Replace("""", "")
                    installNode = installNode.Replace("\\", "\")

                    If installNode <> "" Then
                        Dim pathInfo As New System.IO.FileInfo(installNode)
                        If pathInfo IsNot Nothing Then
                            ' Only files that exist are added, using the full path. Two subkeys
                            ' naming the same file add it twice.
                            If pathInfo.Exists Then _AllInstalledValidPCDVersions.Add(pathInfo.FullName)
                        End If
                    End If

                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Public Class PCDInfo - AllInstalledValidPCDVersions", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

            If Lbl IsNot Nothing Then
                Lbl.Text = ""
            End If

            If PGB IsNot Nothing Then
                PGB.Visible = False
                PGB.Parent.Refresh()
            End If

        End Try

        Return _AllInstalledValidPCDVersions

    End Function

    ''' <summary>
    ''' Keeps each path whose file version has major 2011 or later, or major 2010 with minor 3 or
    ''' later. For example, 2010.2 and 2009.x are dropped and 2010.3 is kept. A missing file makes
    ''' GetVersionInfo throw, which ends the loop, shows a message and keeps the entries added so
    ''' far.
    ''' </summary>
    Public Function AllInstalledValidPCDVersionsWithTKSupport(ByVal sValidPCDInstallFolders As List(Of String), Optional ByVal PGB As ProgressBar = Nothing, Optional ByVal Lbl As ToolStripStatusLabel = Nothing) As List(Of String)

        'By Looking at version
        '2010 MR3 and higher all versions are putting in List of strings
        ' ''2009 and 2010 and before, we do not put in the list

        _AllInstalledValidPCDVersionsWithTKSupport.Clear()
        Try
            If PGB IsNot Nothing Then
                With PGB
                    ' The range runs from 1 to the list count, and the first PerformStep comes
                    ' before the first path is analysed.
                    .Maximum = sValidPCDInstallFolders.Count
                    .Minimum = 1
                    .Value = 1
                    .Step = 1
                    .Visible = True
                    .Parent.Refresh()
                End With
            End If
            ''By Looking the version is strong enough for TK for 2010 MR3 or higher.
            For Each sModule As String In sValidPCDInstallFolders
                If Lbl IsNot Nothing Then
                    Lbl.Text = "Analyzing " & sModule
                End If

                If PGB IsNot Nothing Then
                    PGB.PerformStep()
                    PGB.Parent.Refresh()
                End If
                Dim pPCD As FileVersionInfo = FileVersionInfo.GetVersionInfo(sModule)
                If Lbl IsNot Nothing Then
                    Lbl.Text = "Analyzing " & sModule & ", " & pPCD.FileMajorPart & ", " & pPCD.FileMinorPart
                End If
                Select Case pPCD.FileMajorPart
                    Case Is >= 2011
                        _AllInstalledValidPCDVersionsWithTKSupport.Add(sModule)
                    Case 2010
                        If pPCD.FileMinorPart >= 3 Then
                            _AllInstalledValidPCDVersionsWithTKSupport.Add(sModule)
                        End If
                End Select
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Public Class PCDInfo - AllInstalledValidPCDVersionsWithTKSupport", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

            If Lbl IsNot Nothing Then
                Lbl.Text = ""
            End If

            If PGB IsNot Nothing Then
                PGB.Visible = False
                PGB.Parent.Refresh()
            End If
        End Try

        Return _AllInstalledValidPCDVersionsWithTKSupport

    End Function

    ''' <summary>
    ''' Shows the exception text with the reporting method's name under the product name. If that
    ''' message box itself throws, a second box reports the new error under this method's name.
    ''' </summary>
    Public Sub GenericExeptionMessage(ByVal locEx As Exception, ByVal sSubOrFunctionName As String)
        Try
            MessageBox.Show(locEx.Message & vbCrLf & vbCrLf & sSubOrFunctionName, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "GenericExeptionMessage", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Marshal.SizeOf(IntPtr) is 8 in a 64-bit process and 4 in a 32-bit one, so this reports the
    ''' bitness of the running process.
    ''' </summary>
    Public Shared Function Is64BitOS() As Boolean
        If Marshal.SizeOf(GetType(System.IntPtr)) = 8 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the registry again on every access. The constructor stores one result in RegistryNode,
    ''' so later reads of that field see the same value.
    ''' </summary>
    Public ReadOnly Property GetRegistryString() As String
        Get
            Dim sLastPCD As String = GetFullnameOfLasTExecutedPCDVersion()
            If sLastPCD IsNot Nothing Then
                Return GetTheRegistryString(sLastPCD)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Looks for the main window by class name before asking for the COM object, so an instance is
    ''' only attached and never started. GetObject with an empty path and a class name returns the
    ''' already running object. myPCD is assigned only on success; after an exception the function
    ''' ends without a Return and yields False.
    ''' </summary>
    Public Shared Function GetApplication(ByRef myPCD As PCDLRN.Application) As Boolean
        Try
            'DO NOT CALL Application or WpfApp until you find the window
            'This will prevent the OLE object creation resulting in a pcdmis.exe process running
            Dim handle As IntPtr = FindWindow("WilcoxAssociatesIncPC-DMISWndClass", Nothing)
            ' A zero handle means no window of that class exists, so no COM call is made.
            If handle.Equals(IntPtr.Zero) Then Return False

            myPCD = GetObject("", "PCDLRN.Application")
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetApplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

End Class
