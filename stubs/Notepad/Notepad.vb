' Stand-in for Windows' notepad.exe (part of the host): shows the text file it is handed, read-only, in a window.
' Started through the notepad.exe launcher beside it, which start.sh and the test run put on PATH.
Module Notepad
    Sub Main(ByVal args() As String)
        Dim file As String = String.Join(" ", args).Trim(""""c)
        ' Mono reads the command line as a shell does and drops the backslash of "folder\file": put it back where a folder ends.
        For i As Integer = file.Length - 1 To 1 Step -1
            If IO.File.Exists(file) Then Exit For
            Dim joined As String = IO.Path.Combine(file.Substring(0, i), file.Substring(i))
            If IO.Directory.Exists(file.Substring(0, i)) AndAlso IO.File.Exists(joined) Then file = joined
        Next
        Dim f As New Form With {.Text = IO.Path.GetFileName(file.Replace("\"c, "/"c)) & " - Notepad", .Width = 640, .Height = 480}
        f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                                          .Dock = DockStyle.Fill, .Text = IO.File.ReadAllText(file, Text.Encoding.Default)})
        Application.Run(f)
    End Sub
End Module
