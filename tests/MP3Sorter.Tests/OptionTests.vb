''' <summary>
''' Sets Form1's option controls directly and checks the states that follow; each test calls Start
''' first so Form1_Load runs. Stored settings are seeded before Start so the form loads them, and
''' the dialogs that clicks open are answered by one Answers instance, whose replies are used in the
''' order the dialogs appear.
''' </summary>
Public Class OptionTests
    Inherits FormTest

    <Fact>
    Public Sub SafeDefaultsLockCopyAndKeepFoldersAndOwnChoiceSelectsMoveAndDelete()
        Start()
        Form.RB_DO_MS.Checked = True
        Assert.True(Form.GroupBox2.Enabled And Form.GroupBox5.Enabled And Form.RadioButton5.Checked And Form.RadioButton7.Checked)
        ' Going back to RB_DO_SA must both lock the groups and reselect RadioButton3 and
        ' RadioButton6, so a locked group never keeps the move or delete choice.
        Form.RB_DO_SA.Checked = True
        Assert.False(Form.GroupBox2.Enabled Or Form.GroupBox5.Enabled)
        Assert.True(Form.RadioButton3.Checked And Form.RadioButton6.Checked)
    End Sub

    <Fact>
    Public Sub ResetDefaultsClearsTheRecentFoldersAndSelectsTheDefaultOptions()
        SaveSetting("MP3 Sorter", "Settings", "First Run", "False")
        SaveSetting("MP3 Sorter", "Dir In", "1", "/music\")
        SaveSetting("MP3 Sorter", "Dir Out", "1", "/sorted\")
        ' PlFileIn is seeded only to show that reset leaves the playlist list alone, while Dir In
        ' and Dir Out are cleared in storage as well as on screen.
        SaveSetting("MP3 Sorter", "PlFileIn", "1", "/lists/a.m3u")
        Start()
        Form.ComboBox1.Text = "/music\"
        Form.RB_DO_MS.Checked = True
        Form.RadioButton2.Checked = True
        Form.RadioButton11.Checked = True
        Form.TabControl1.SelectedTab = Form.TabPage2
        Form.Button8.PerformClick()
        Assert.Empty(Form.ComboBox1.Items)
        Assert.Empty(Form.ComboBox2.Items)
        Assert.Equal("", Form.ComboBox1.Text)
        Assert.Equal("", GetSetting("MP3 Sorter", "Dir In", "1", ""))
        Assert.Equal("", GetSetting("MP3 Sorter", "Dir Out", "1", ""))
        Assert.Equal("/lists/a.m3u", GetSetting("MP3 Sorter", "PlFileIn", "1", ""))
        Assert.True(Form.RadioButton1.Checked And Form.RadioButton8.Checked And Form.RB_DO_SA.Checked)
        Assert.True(Form.RadioButton3.Checked And Form.RadioButton6.Checked)
        Assert.False(Form.GroupBox2.Enabled Or Form.GroupBox5.Enabled)
    End Sub

    <Fact>
    Public Sub BrowseButtonsPutTheChosenFolderWithABackslashAndCancelChangesNothing()
        Start()
        Dim Home = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' The first Button4 and Button5 clicks choose Home; the second pair get "" and are
        ' cancelled, so both texts still hold Home with a backslash added.
        Using Dialogs As New Answers(Home, Home, "", "")
            Form.Button4.PerformClick()
            Form.Button5.PerformClick()
            Form.Button4.PerformClick()
            Form.Button5.PerformClick()
            Assert.Equal(4, Dialogs.Texts.Count)
        End Using
        Assert.Equal(Home & "\", Form.ComboBox1.Text)
        Assert.Equal(Home & "\", Form.ComboBox2.Text)
    End Sub

    <Fact>
    Public Sub HtmlLibraryTabSaysItIsNotWorkingYet()
        Start()
        Form.TabControl1.SelectedTab = Form.TabPage4
        Form.Button6.PerformClick()
        Assert.StartsWith("This Tab is not working yet.", Form.ListBox3.Items(0))
    End Sub
End Class
