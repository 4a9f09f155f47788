Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with no saved "MP3 Sorter" settings and a folder of its own. The README's test
''' command gives the run a HOME of its own, so the user's settings are not touched.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "mp3sorter-" & Guid.NewGuid().ToString("N"))
    Protected Form As Form1

    Protected Sub New()
        Try
            DeleteSetting("MP3 Sorter")
        Catch
        End Try
        Directory.CreateDirectory(Work)
    End Sub

    ''' <summary>Creates and shows Form1, so that Form1_Load runs.</summary>
    Protected Function Start() As Form1
        Form = New Form1()
        Form.Show()
        Return Form
    End Function

    ''' <summary>Writes a file with the given text, creating its folders, and returns its path.</summary>
    Protected Function Touch(ByVal relative As String, Optional ByVal text As String = "x") As String
        Dim Full = Path.Combine(Work, relative)
        Directory.CreateDirectory(Path.GetDirectoryName(Full))
        File.WriteAllText(Full, text)
        Return Full
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        Directory.Delete(Work, True)
    End Sub
End Class

''' <summary>
''' Answers the modal windows that a job opens, in turn, from a timer on the test's own thread: a
''' message box with the button named, a folder or file dialog with the path to choose ("" cancels).
''' Texts holds what each window showed; a window past the replies, or without the
''' button named, is closed and still recorded.
''' </summary>
Public Class Answers
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Replies() As String
    Private ReadOnly Ticker As New Timer With {.Interval = 50}
    Private Last As Form

    Public Sub New(ByVal ParamArray replies() As String)
        Me.Replies = replies
        AddHandler Ticker.Tick, AddressOf Answer
        Ticker.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim Shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f IsNot Last)
        If Shown Is Nothing Then Exit Sub
        Dim Message = Shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim Reply = If(Texts.Count < Replies.Length, Replies(Texts.Count), Nothing)
        If Message Is Nothing And Reply IsNot Nothing Then
            For Each Field As Control In Shown.Controls
                If Field.GetType().Name = "FolderBrowserTreeView" Then Field.GetType().GetProperty("SelectedPath").SetValue(Field, Reply)
                If Field.GetType() Is GetType(ComboBox) AndAlso CType(Field, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Field.Text = Reply
            Next
            Reply = If(Reply = "", "Cancel", If(Shown.Text = "Open", "Open", "OK"))
        End If
        Dim Target = Shown.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Reply)
        ' A window whose buttons are not there yet is answered on a later tick.
        If Not Shown.Controls.OfType(Of Button)().Any() Then Exit Sub
        Last = Shown
        Texts.Add(Shown.Text & If(Message Is Nothing, "", ": " & CStr(Message.GetValue(Shown))))
        If Target Is Nothing Then Shown.Close() Else Target.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
