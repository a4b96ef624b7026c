' Stand-in for the Windows shell's Shell.Application object, which has no COM here to be made.
' OpenURL gets it through CreateObject; it opens nothing and only writes to standard output the
' operation and the file that the shell would have been handed.
<Runtime.InteropServices.ProgId("Shell.Application")>
Public Class ShellApplication
    Public Sub ShellExecute(File As String, Arguments As String, Directory As String, Operation As String, Show As Integer)
        Console.WriteLine(Operation & " " & File)
    End Sub
End Class
