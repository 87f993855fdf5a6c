' Stand-in for Windows' explorer.exe: "explorer.exe FOLDER" opens a plain window titled with the
' folder, listing the names of the folders and files in it. A backslash in FOLDER is read as a
' path separator, as Xpire builds its paths with "\". Under Mono, Process.Start drops an unquoted
' backslash from the arguments ("/tmp/arsip\123" arrives as "/tmp/arsip123"), so a folder that
' does not exist as given is looked for again with separators put back where the disk has them.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Public Module Program

    <STAThread>
    Public Sub Main(args As String())
        ' An unquoted folder with spaces arrives as several arguments.
        Dim given As String = String.Join(" ", args).Trim().Trim(""""c)
        If given.Length = 0 Then given = Environment.CurrentDirectory
        given = given.Replace("\"c, Path.DirectorySeparatorChar)

        Dim folder As String = given
        If Not Directory.Exists(folder) Then folder = If(FindWithLostSeparators(given), given)

        Application.EnableVisualStyles()
        Application.Run(New FolderWindow(folder))
    End Sub

    ' The existing folder that path names once separators lost between names are put back, or
    ' Nothing. Names kept whole are tried before split ones.
    Function FindWithLostSeparators(path As String) As String
        Dim sep As Char = IO.Path.DirectorySeparatorChar
        Dim start As String = If(IO.Path.IsPathRooted(path), IO.Path.GetPathRoot(path), Environment.CurrentDirectory)
        Return Walk(start, path.Substring(If(IO.Path.IsPathRooted(path), start.Length, 0)).TrimStart(sep), sep)
    End Function

    Private Function Walk(dir As String, rest As String, sep As Char) As String
        If rest.Length = 0 Then Return dir
        Dim cut As Integer = rest.IndexOf(sep)
        Dim segment As String = If(cut < 0, rest, rest.Substring(0, cut))
        Dim after As String = If(cut < 0, "", rest.Substring(cut))
        Dim names As String()
        Try
            names = Directory.GetDirectories(dir).Select(Function(d) IO.Path.GetFileName(d)).
                Where(Function(n) segment.StartsWith(n, StringComparison.Ordinal)).
                OrderByDescending(Function(n) n.Length).ToArray()
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return Nothing
        End Try
        For Each name As String In names
            Dim found As String = Walk(IO.Path.Combine(dir, name), (segment.Substring(name.Length) & after).TrimStart(sep), sep)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Module

Public Class FolderWindow
    Inherits Form

    Public Sub New(folder As String)
        Text = folder
        ClientSize = New Size(480, 320)
        StartPosition = FormStartPosition.CenterScreen

        Dim list As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        If Directory.Exists(folder) Then
            For Each d As String In Directory.GetDirectories(folder).OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase)
                list.Items.Add(Path.GetFileName(d) & Path.DirectorySeparatorChar)
            Next
            For Each f As String In Directory.GetFiles(folder).OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase)
                list.Items.Add(Path.GetFileName(f))
            Next
        Else
            list.Items.Add("(folder not found)")
        End If
        Controls.Add(list)
    End Sub

End Class
