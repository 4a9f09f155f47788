''' <summary>
''' Drives the Sort button end to end on real files under the test's own folder, using Sort to type
''' both folders, click Button1 and collect the message box texts in order. Each test builds input
''' trees with Touch, runs one or more sorts and checks the file layout, the messages and the recent
''' lists. Options set on the form stay set for later sorts in the same test, so the order of steps
''' matters.
''' </summary>
Public Class SortTests
    Inherits FormTest

    ''' <summary>Types the folders, clicks Sort and answers its message boxes.</summary>
    Private Function Sort(ByVal input As String, ByVal output As String, ByVal ParamArray replies() As String) As List(Of String)
        Form.ComboBox1.Text = input
        Form.ComboBox2.Text = output
        ' The Answers timer must be running before the click, because PerformClick does not return
        ' until every modal box the sort opens has been closed.
        Using Boxes As New Answers(replies)
            Form.Button1.PerformClick()
            Return Boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub SortCopiesTickedArtistFilesIntoLetterAndArtistFolders()
        Start()
        Touch("in/Abba - Waterloo.mp3")
        Touch("in/beatles - Help.MP3")
        Touch("in/2Pac - Changes.mp3")
        Touch("in/noartist.mp3")
        Touch("in/Cher - Believe.wma")
        Touch("in/Sub/Queen - Innuendo.mp3")
        Directory.CreateDirectory(Work & "/out")
        Dim Boxes = Sort(Work & "/in", Work & "/out", "OK")
        ' noartist.mp3 has no artist, Sub is not scanned while CheckBox1 is clear, and the .wma
        ' file is not sorted under these options, which leaves 3 files.
        Assert.Equal({"Successful: 3 Total Files, 0 Duplicates."}, Boxes)
        ' A name starting with a digit goes under 1; Work.Length + 5 cuts Work and "/out/" off
        ' each path, leaving for example "A/Abba/Abba - Waterloo.mp3".
        Assert.Equal({"1/2Pac/2Pac - Changes.mp3", "A/Abba/Abba - Waterloo.mp3", "B/beatles/beatles - Help.MP3"},
                     Directory.GetFiles(Work & "/out", "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(Work.Length + 5)).OrderBy(Function(f) f))
        Assert.True(File.Exists(Work & "/in/Abba - Waterloo.mp3"))
        ' The typed folder is kept with a backslash added, even though it uses '/'.
        Assert.Equal(Work & "/in\", Form.ComboBox1.Items(0))
        Assert.Equal(Work & "/out\", Form.ComboBox2.Text)
    End Sub

    <Fact>
    Public Sub SubfoldersAreScannedAndMovedFilesLeaveEmptiedFoldersDeleted()
        Start()
        Form.RB_DO_MS.Checked = True
        Form.RadioButton2.Checked = True
        Form.CheckBox1.Checked = True
        Form.CheckBox7.Checked = True
        Touch("in/keep.txt")
        Touch("in/Sub/Deep/Cher - Believe.wma")
        Touch("in/Sub/Abba - Waterloo.mp3")
        Touch("in/Full/noartist.mp3")
        Directory.CreateDirectory(Work & "/out")
        ' Both files under Sub are found through subfolders, and with these options they land in
        ' artist folders with no letter level.
        Assert.Equal({"Successful: 2 Total Files, 0 Duplicates."}, Sort(Work & "/in", Work & "/out", "OK"))
        Assert.True(File.Exists(Work & "/out/Cher/Cher - Believe.wma"))
        Assert.True(File.Exists(Work & "/out/Abba/Abba - Waterloo.mp3"))
        ' Sub is deleted once the moves empty it, while Full still holds the unsorted noartist.mp3
        ' and stays.
        Assert.False(Directory.Exists(Work & "/in/Sub"))
        Assert.True(File.Exists(Work & "/in/Full/noartist.mp3"))
        Assert.True(File.Exists(Work & "/in/keep.txt"))
    End Sub

    <Fact>
    Public Sub DuplicatesAreKeptOverwrittenOrParkedInHave()
        Start()
        Form.RB_DO_MS.Checked = True
        Dim Existing = Touch("out/A/Abba/Abba - Waterloo.mp3", "old")
        Dim Source = Touch("in/Abba - Waterloo.mp3", "new")
        ' Keep in move mode: the existing file stays and the source is dropped.
        Assert.Equal({"Successful: 1 Total Files, 1 Duplicates."}, Sort(Work & "/in", Work & "/out", "OK"))
        Assert.Equal("old", File.ReadAllText(Existing))
        Assert.False(File.Exists(Source))
        ' Overwrite in copy mode.
        Touch("in/Abba - Waterloo.mp3", "new")
        ' RadioButton3 is copy mode, which keeps Source for the next step; RadioButton11 picks
        ' overwriting.
        Form.RadioButton3.Checked = True
        Form.RadioButton11.Checked = True
        Assert.Equal({"Successful: 1 Total Files, 1 Overwriten."}, Sort(Work & "/in", Work & "/out", "OK"))
        Assert.Equal("new", File.ReadAllText(Existing))
        Assert.True(File.Exists(Source))
        ' Parked in _Have, then, with _Have holding it, dropped in move mode.
        Form.RadioButton4.Checked = True
        Assert.Equal({"Successful: 1 Total Files, 1 Duplicates."}, Sort(Work & "/in", Work & "/out", "OK"))
        Assert.True(File.Exists(Work & "/out/_Have/Abba - Waterloo.mp3"))
        Form.RadioButton5.Checked = True
        Sort(Work & "/in", Work & "/out", "OK")
        Assert.False(File.Exists(Source))
    End Sub

    <Fact>
    Public Sub MissingFoldersAndNoMatchingFilesStopTheSort()
        Start()
        Touch("in/noartist.mp3")
        Assert.Equal({"Output Directory Error: The Output Directory you specified does not exist." & vbCr & "Creat?"},
                     Sort(Work & "/in", Work & "/out", "No"))
        Assert.False(Directory.Exists(Work & "/out"))
        ' Yes creates the folder and the sort goes on, only to report that no file matched.
        Assert.Equal({"Output Directory Error: The Output Directory you specified does not exist." & vbCr & "Creat?", "MP3Sorter: No files found"},
                     Sort(Work & "/in", Work & "/out", "Yes", "OK"))
        Assert.True(Directory.Exists(Work & "/out"))
        Form.CheckBox1.Checked = True
        ' CheckBox1 adds subfolders, but there are none, so the result is the same.
        Assert.Equal({"MP3Sorter: No files found"}, Sort(Work & "/in", Work & "/out", "OK"))
        Assert.Equal({"Error: Please check your Input Directory."}, Sort(Work & "/none", Work & "/out", "OK"))
    End Sub

    <Fact>
    Public Sub TheFoldersUsedMoveToTheTopOfTheRecentLists()
        Start()
        Touch("a/Abba - Waterloo.mp3")
        Touch("b/Abba - Waterloo.mp3")
        Directory.CreateDirectory(Work & "/out")
        Sort(Work & "/a", Work & "/out", "OK")
        Sort(Work & "/b", Work & "/out", "OK")
        Sort(Work & "/a", Work & "/out", "OK")
        ' Sorting from a again moves its entry to the top rather than adding it twice; the output
        ' list keeps one entry across all three sorts.
        Assert.Equal({Work & "/a\", Work & "/b\"}, Form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({Work & "/out\"}, Form.ComboBox2.Items.Cast(Of String)())
    End Sub
End Class
