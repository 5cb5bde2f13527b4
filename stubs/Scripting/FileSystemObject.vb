' Stand-in for Scripting.FileSystemObject, the COM class of the Windows Script Runtime
' (scrrun.dll) that frmMain's exit creates with CreateObject("Scripting.FileSystemObject") to
' check the backup folder. Only FolderExists is called; it asks the file system here.
<Runtime.InteropServices.ComVisible(True)>
<Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    'Thư mục có tồn tại không
    Public Function FolderExists(ByVal FolderSpec As String) As Boolean
        Return IO.Directory.Exists(FolderSpec)
    End Function
End Class
