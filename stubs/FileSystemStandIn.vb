' Stand-in, built only where the build is not on Windows (see src/WindowsApplication1.vbproj), for the
' one member My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption, UICancelOption), which Mono's
' Microsoft.VisualBasic fails for an existing file. Such a machine has no Recycle Bin, so the file
' is deleted. The three enums below stand, inside the root namespace, for the Microsoft.VisualBasic.FileIO
' ones, so that the calling line in modifyFPE binds to the extension method here as it stands;
' everything else in this project names Microsoft.VisualBasic through Global or the project imports.
Namespace Microsoft.VisualBasic.FileIO

    Public Enum UIOption
        AllDialogs
    End Enum

    Public Enum RecycleOption
        SendToRecycleBin
    End Enum

    Public Enum UICancelOption
        DoNothing
    End Enum

End Namespace

Public Module FileSystemStandIn

    <System.Runtime.CompilerServices.Extension()>
    Public Sub DeleteFile(fileSystem As Global.Microsoft.VisualBasic.MyServices.FileSystemProxy, file As String,
                          showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption,
                          onUserCancel As Microsoft.VisualBasic.FileIO.UICancelOption)
        fileSystem.DeleteFile(file)
    End Sub

End Module
