''' <summary>
''' Lists the installed versions of the host program that have toolkit support, and shows what
''' PCDInfo makes of the one chosen.
''' </summary>
Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' _Info is the one PCDInfo instance that the constructor, OnShown and the selection handler
    ''' all query.
    ''' </summary>
    Private ReadOnly _Info As New PCDInfo
    Private WithEvents _Versions As New ListBox With {.Dock = DockStyle.Left, .Width = 360}
    Private ReadOnly _Details As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(8)}
    Private ReadOnly _Progress As New ProgressBar With {.Dock = DockStyle.Bottom}
    Private ReadOnly _Status As New ToolStripStatusLabel

    Public Sub New()
        Dim statusStrip As New StatusStrip
        statusStrip.Items.Add(_Status)
        ' WinForms docks controls in reverse order of this collection, so the status strip,
        ' progress bar and list take their edges first, and the fill-docked label gets what
        ' remains.
        Controls.AddRange({_Details, _Versions, _Progress, statusStrip})
        Size = New Drawing.Size(900, 300)
        Dim host As PCDLRN.Application = Nothing
        ' GetApplication reports with its Boolean whether the host's automation object could be
        ' obtained. host only receives that object and is not used afterwards.
        Text = "Last executed version: " & _Info.RegistryNode & " - the host program " & If(PCDInfo.GetApplication(host), "runs", "does not run")
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        ' Scanning runs in OnShown rather than the constructor, so the window with its progress
        ' bar and status label is already visible while versions are collected. Only the versions
        ' that pass the toolkit filter reach the list.
        Dim installed As List(Of String) = _Info.AllInstalledValidPCDVersions(_Progress, _Status)
        _Versions.Items.AddRange(_Info.AllInstalledValidPCDVersionsWithTKSupport(installed, _Progress, _Status).ToArray())
    End Sub

    Private Sub Versions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _Versions.SelectedIndexChanged
        ' The list items are the executable paths that the filter returns, so the selected item is
        ' the path that every PCDInfo query below expects.
        Dim exe As String = CStr(_Versions.SelectedItem)
        _Details.Text = "Version: " & _Info.GetThePCDVersionString(exe) & vbCrLf &
            "Registry node: " & _Info.GetTheRegistryString(exe) & vbCrLf &
            "Debug file folder: " & _Info.GetTheFolderName(_Info.GetSpecialFolderLocation(Me, 35), exe, PCDInfo.EnumFolder.DEBUGFILEFOLDER) & vbCrLf &
            "Customize files: " & _Info.GetTheFolderNameWithTheCustomizeFiles(_Info.GetSpecialFolderLocation(Me, 26), exe)
    End Sub

End Class
