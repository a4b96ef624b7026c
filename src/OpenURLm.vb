Module OpenURLm
    '
    ' Name:     OpenURL
    ' Inputs:   URL
    '           {String}
    '
    '           Returns:
    '           none
    ' Purpose:  Opens referenced URL in users browser. Handles
    '           redirecting down to users html browser to circumvent any proxy
    '           related problems.
    '
    Public Sub OpenURL(ByVal URL As String)
        Dim FileName As String
        Dim FileNumber As Integer
        Dim shell

        ' Tries 1.html, 2.html and so on, taking the first name that is missing or writable; a
        ' writable file is overwritten.
        Do
            FileNumber = FileNumber + 1
            FileName = AppPath & CStr(FileNumber) & ".html"
        Loop While My.Computer.FileSystem.FileExists(FileName) AndAlso _
                    New System.IO.FileInfo(FileName).IsReadOnly


        Dim sw As New System.IO.StreamWriter(FileName, False)

        ' The page redirects to URL after one second.
        sw.Write("<html><head>" & _
                 "<META HTTP-EQUIV='REFRESH' content='1; URL=" & System.Net.WebUtility.HtmlEncode(URL) & "'>" & _
                 "<title>Переадресация...</title></head><body></body></html>")

        sw.Close()


        shell = CreateObject("shell.application")
        ' The local page is opened in place of the URL itself.
        shell.ShellExecute(FileName, "", "", "open", 1)

        shell = Nothing

    End Sub
End Module
