' Stand-in for Saraff.Twain.Twain32 (the TWAIN scanner component of the Saraff.Twain library).
' Only the members Xpire calls. There is no scanner: Acquire "scans" the image file(s) named by
' the environment variable XPIRE_SCAN_FILE (one path, or several separated by ';' or the
' platform path separator), one page per file, then raises AcquireCompleted.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace Saraff.Twain

    Public Class Twain32
        Inherits Component

        Public Const ScanFileVariable As String = "XPIRE_SCAN_FILE"

        Private ReadOnly _images As New List(Of Image)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AppProductName As String = "Saraff.Twain"

        Public Property Parent As IWin32Window

        ''' <summary>Raised by Acquire once the pages have been taken in.</summary>
        Public Event AcquireCompleted As EventHandler

        ''' <summary>Picks the scanner; True when one (the scan file variable) is there.</summary>
        Public Function SelectSource() As Boolean
            Return ScanFiles().Length > 0
        End Function

        ''' <summary>Takes in one page per scan file, then raises AcquireCompleted.</summary>
        Public Sub Acquire()
            Dim files As String() = ScanFiles()
            If files.Length = 0 Then
                Throw New InvalidOperationException(
                    "No paper in the scanner: the environment variable " & ScanFileVariable &
                    " names no image file.")
            End If

            Dim pages As New List(Of Image)
            For Each f As String In files
                ' Loaded from a copy in memory so the file is not locked. The stream stays open
                ' for the image's lifetime, as GDI+ needs it to save the image later.
                Dim ms As New MemoryStream(File.ReadAllBytes(f))
                pages.Add(Image.FromStream(ms))
            Next

            _images.Clear()
            _images.AddRange(pages)
            RaiseEvent AcquireCompleted(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The page taken in by the last Acquire at this index (0 is the first).</summary>
        Public Function GetImage(index As Integer) As Image
            If index < 0 OrElse index >= _images.Count Then
                Throw New ArgumentOutOfRangeException(NameOf(index), "No scanned image at index " & index & ".")
            End If
            Return _images(index)
        End Function

        Private Shared Function ScanFiles() As String()
            Dim value As String = Environment.GetEnvironmentVariable(ScanFileVariable)
            If String.IsNullOrWhiteSpace(value) Then Return New String() {}
            Return value.Split(New Char() {";"c, Path.PathSeparator}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(s) s.Trim()).Where(Function(s) s.Length > 0).ToArray()
        End Function

    End Class

End Namespace
