''' <summary>
''' Playlist entries are Windows paths, and Mono maps no path that starts with a drive ("C:\"). The
''' tests type the playlist as ".\lists\p.m3u", from a folder of their own that stands for the
''' drive: an entry without a drive then gets ".\" in front and is found under that folder.
''' </summary>
Public Class PlaylistTests
    Inherits FormTest

    Public Sub New()
        Environment.CurrentDirectory = Work
        Directory.CreateDirectory(Work & "/dest")
    End Sub

    <Fact>
    Public Sub PlaylistIsPickedAndItsTracksAreCopiedIntoTheDestination()
        Start()
        Form.TabControl1.SelectedTab = Form.TabPage3
        Dim Home = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim List = Touch("lists/p.m3u", "#EXTM3U" & vbCrLf & "music\Abba - Waterloo.mp3" & vbCrLf & "music\Missing - Track.mp3" & vbCrLf)
        Touch("music/Abba - Waterloo.mp3")
        Using Dialogs As New Answers(List, Home)
            Form.Btn_1.PerformClick()
            Form.Btn_2.PerformClick()
        End Using
        Assert.Equal(List, Form.FileIn.Text)
        Assert.Equal(Home & "\", Form.CB_Dest.Text)
        Form.FileIn.Text = ".\lists\p.m3u"
        Form.CB_Dest.Text = Work & "/dest\"
        Form.Btn_Run.PerformClick()
        Assert.True(File.Exists(Work & "/dest/Abba - Waterloo.mp3"))
        Assert.True(File.Exists(Work & "/music/Abba - Waterloo.mp3"))
        Assert.Equal("3", Form.StatusBarPanel1.Text)
        Assert.Equal("Coping: Abba - Waterloo.mp3", Form.StatusBarPanel2.Text)
        Assert.Equal(".\lists\p.m3u", Form.FileIn.Items(0))
    End Sub

    <Fact>
    Public Sub MoveSkipsDirectivesNeverOverwritesAndLeavesDriveEntriesAsTheyStand()
        Start()
        Form.TabControl1.SelectedTab = Form.TabPage3
        Touch("lists/p.m3u", "#music\Extra - Track.mp3" & vbCrLf & "music\Abba - Waterloo.mp3" & vbCrLf &
              "music\Cher - Believe.mp3" & vbCrLf & "C:\music\Drive - Entry.mp3" & vbCrLf)
        Touch("music/Extra - Track.mp3")
        Touch("music/Abba - Waterloo.mp3")
        Touch("music/Cher - Believe.mp3", "new")
        Touch("dest/Cher - Believe.mp3", "old")
        ' Reached only if ".\" were put in front of this entry too.
        Touch("C:/music/Drive - Entry.mp3")
        Form.FileIn.Text = ".\lists\p.m3u"
        Form.CB_Dest.Text = Work & "/dest\"
        Form.RB_Move.Checked = True
        Form.Btn_Run.PerformClick()
        Assert.True(File.Exists(Work & "/dest/Abba - Waterloo.mp3"))
        Assert.False(File.Exists(Work & "/music/Abba - Waterloo.mp3"))
        Assert.False(File.Exists(Work & "/dest/Extra - Track.mp3"))
        Assert.Equal("old", File.ReadAllText(Work & "/dest/Cher - Believe.mp3"))
        Assert.True(File.Exists(Work & "/music/Cher - Believe.mp3"))
        Assert.False(File.Exists(Work & "/dest/Drive - Entry.mp3"))
        Assert.Equal("Moving: Abba - Waterloo.mp3", Form.StatusBarPanel2.Text)
    End Sub
End Class
