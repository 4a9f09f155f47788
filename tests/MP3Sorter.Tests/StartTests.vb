''' <summary>
''' Checks what Form1_Load does with the stored settings. With none, it writes First Run as False
''' and keeps the designer's choices. With First Run already False, it fills the four recent lists
''' and sets the options from the stored values.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstRunStoresFalseAndKeepsTheDesignerDefaults()
        ' No settings exist yet, because the FormTest constructor deleted them.
        Start()
        Assert.Equal("False", GetSetting("MP3 Sorter", "Settings", "First Run", ""))
        Assert.Empty(Form.ComboBox1.Items)
        Assert.True(Form.RadioButton1.Checked And Form.RadioButton8.Checked And Form.RB_DO_SA.Checked)
        Assert.True(Form.RadioButton3.Checked And Form.RadioButton6.Checked And Form.CheckBox2.Checked)
        Assert.False(Form.GroupBox2.Enabled Or Form.GroupBox5.Enabled Or Form.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub LaterRunLoadsTheRecentListsAndTheOptionsWithDbOptionFirst()
        SaveSetting("MP3 Sorter", "Settings", "First Run", "False")
        SaveSetting("MP3 Sorter", "Dir In", "1", "/music/new\")
        SaveSetting("MP3 Sorter", "Dir In", "2", "/music/old\")
        SaveSetting("MP3 Sorter", "Dir Out", "1", "/sorted\")
        SaveSetting("MP3 Sorter", "PlFileIn", "1", "/lists/a.m3u")
        SaveSetting("MP3 Sorter", "PLDest", "1", "/player\")
        ' Option values are stored with a leading space, as written here; a DB Option of " 1"
        ' selects RB_DO_MS, as the asserts below show.
        SaveSetting("MP3 Sorter", "Settings", "DB Option", " 1")
        SaveSetting("MP3 Sorter", "Settings", "DIR Type", " 2")
        SaveSetting("MP3 Sorter", "Settings", "Dup Files", " 3")
        SaveSetting("MP3 Sorter", "Settings", "Include Sub Dir", "True")
        SaveSetting("MP3 Sorter", "Settings", "Old Dir", " 1")
        SaveSetting("MP3 Sorter", "Settings", "Old Files", " 1")
        Start()
        ' Keys 1 and 2 come back in that order, so key 1 is the top of the list.
        Assert.Equal({"/music/new\", "/music/old\"}, Form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({"/sorted\"}, Form.ComboBox2.Items.Cast(Of String)())
        Assert.Equal({"/lists/a.m3u"}, Form.FileIn.Items.Cast(Of String)())
        Assert.Equal({"/player\"}, Form.CB_Dest.Items.Cast(Of String)())
        Assert.True(Form.RB_DO_MS.Checked And Form.GroupBox2.Enabled And Form.GroupBox5.Enabled)
        Assert.True(Form.RadioButton2.Checked And Form.RadioButton4.Checked And Form.CheckBox1.Checked)
        ' RB_DO_MS selected move and delete-emptied-folders; the saved Old Files and Old Dir win.
        Assert.True(Form.RadioButton3.Checked And Form.RadioButton6.Checked)
    End Sub
End Class
