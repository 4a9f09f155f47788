Option Strict Off
Option Explicit On

Module FolderBrowser
    ''' <summary>
    ''' Shows a folder browser over the window hwnd, with title as its description. Returns the
    ''' chosen folder, or "" when the browser is cancelled.
    ''' </summary>
    Public Function BrowseForFolder(ByVal hwnd As Integer, ByVal title As String) As String
        Using Browser As New FolderBrowserDialog()
            Browser.Description = title
            If Browser.ShowDialog(Control.FromHandle(New IntPtr(hwnd))) = DialogResult.OK Then
                Return Browser.SelectedPath
            End If
        End Using
        Return ""
    End Function
End Module
