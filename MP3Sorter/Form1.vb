' Sorts audio files whose names contain " - " into artist folders under an output directory, and
' separately copies or moves the files listed in a playlist into one folder. Button1_Run gathers
' candidate paths into ListBox1, walking subfolders breadth-first through ListBox2 when asked.
' SortFiles then takes the artist from each name, builds the target folder and copies or moves the
' file, handling existing targets by the chosen duplicate option. The shared fields Dir_In,
' Dir_Out and the counters carry state from Button1_Run into SortFiles and the final summary.
' Recent folders and options are read from the registry in Form1_Load and written back by
' Button3_End just before the program ends.
Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' Main form. TotalFiles counts files queued for sorting, DuplicateFiles counts targets that
''' already existed, and OverwrittenFiles counts files overwritten. All three are reset at the start
''' of each run.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Both paths are kept with a trailing backslash so file names can be appended directly. With
    ''' subfolders on, Button1_Run reassigns Dir_In while scanning, so after a run it holds the last
    ''' folder listed, not the one the user typed.
    ''' </summary>
    Public Dir_In As String, Dir_Out As String
    Public TotalFiles As Integer
    Public DuplicateFiles As Integer
    Public OverwrittenFiles As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Single-threaded apartment state is required to host the ActiveX common dialog used on this
    ''' form.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Item As Integer, Setting As String
        Dim iTemp As Integer

        ' A missing value and "True" are both treated as a first run. Only the flag is written, so
        ' the designer defaults for the lists and options stay in place.
        Setting = GetSetting("MP3 Sorter", "Settings", "First Run", "")
        If Setting = "" Or Setting = "True" Then
            SaveSetting("MP3 Sorter", "Settings", "First Run", "False")
            'Load Recent Directories
        Else

            ' History keys "1" to "5" match the up to five entries Button3_End writes. Empty or
            ' missing keys are skipped, so gaps don't produce blank items.
            For Item = 1 To 5
                Setting = GetSetting("MP3 Sorter", "Dir In", CStr(Item), "")
                If Len(Setting) <> 0 Then ComboBox1.Items.Add(Setting)
            Next Item

            For Item = 1 To 5
                Setting = GetSetting("MP3 Sorter", "Dir Out", CStr(Item), "")
                If Len(Setting) <> 0 Then ComboBox2.Items.Add(Setting)
            Next Item

            For Item = 1 To 5
                Setting = GetSetting("MP3 Sorter", "PlFileIn", CStr(Item), "")
                If Len(Setting) <> 0 Then FileIn.Items.Add(Setting)
            Next Item
            For Item = 1 To 5
                Setting = GetSetting("MP3 Sorter", "PLDest", CStr(Item), "")
                If Len(Setting) <> 0 Then CB_Dest.Items.Add(Setting)
            Next Item
            'Load Settings:
            iTemp = Val(GetSetting("MP3 Sorter", "Settings", "DB Option", ""))
            ' DB Option must be applied before Old Dir and Old Files. Toggling RB_DO_SA runs
            ' RB_DO_SA_CheckedChanged, which forces RadioButton3/5/6/7, so the later reads
            ' must win.
            If iTemp = 1 Then
                RB_DO_MS.Checked = True
                RB_DO_SA.Checked = False
            Else
                RB_DO_SA.Checked = True
                RB_DO_MS.Checked = False
            End If

            If RadioButton1.Checked Then iTemp = 1 Else iTemp = 2
            If Val(GetSetting("MP3 Sorter", "Settings", "DIR Type", "")) = 1 Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Else
                RadioButton2.Checked = True
                RadioButton1.Checked = False
            End If

            ' Val turns a missing value into 0. Button3_End writes numbers with a leading space
            ' (Str(1) gives " 1"), which Val still reads as 1. Anything other than 1 or 2,
            ' including 3 and 0, selects RadioButton4.
            iTemp = Val(GetSetting("MP3 Sorter", "Settings", "Dup Files", ""))
            If iTemp = 1 Then
                RadioButton8.Checked = True
                RadioButton11.Checked = False
                RadioButton4.Checked = False
            ElseIf iTemp = 2 Then
                RadioButton11.Checked = True
                RadioButton8.Checked = False
                RadioButton4.Checked = False
            Else
                RadioButton4.Checked = True
                RadioButton11.Checked = False
                RadioButton8.Checked = False
            End If

            ' This option is stored as the text "True" or "False" rather than a number, so it is
            ' compared as a string.
            If GetSetting("MP3 Sorter", "Settings", "Include Sub Dir", "") = "True" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If

            If Val(GetSetting("MP3 Sorter", "Settings", "Old Dir", "")) = 1 Then
                RadioButton6.Checked = True
                RadioButton7.Checked = False
            Else
                RadioButton7.Checked = True
                RadioButton6.Checked = False
            End If

            If Val(GetSetting("MP3 Sorter", "Settings", "Old Files", "")) = 1 Then
                RadioButton3.Checked = True
                RadioButton5.Checked = False
            Else
                RadioButton5.Checked = True
                RadioButton3.Checked = False
            End If
        End If
    End Sub
    Private Sub Button1_Run(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FileName As String
        Dim Item As Integer
        Dim dirloop As Integer, subdir As String, StillDirs As String, MsgText As String
        Dim MSubDir As Integer
        Dim Summary As String
        Dim Response As MsgBoxResult
        Dim Uppercase As String
        ' Counters and lists are cleared before any check, so a run that exits early on a bad
        ' directory or on no files still leaves them reset.
        ProgressBar1.Value = 0
        TotalFiles = 0
        DuplicateFiles = 0
        OverwrittenFiles = 0
        ProgressBar1.Controls.Clear()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        Dir_Out = ComboBox2.Text
        ' The backslash is added before the existence check and before the history update, so
        ' "C:\Music" and "C:\Music\" become the same entry.
        If Not Dir_Out.EndsWith("\") Then Dir_Out = Dir_Out & "\"

        If Directory.Exists(Dir_Out) = False Then
            MsgText = "The Output Directory you specified does not exist." & vbCr & "Creat?"
            Dim Title As String = "Output Directory Error"
            ' DefaultButton2 makes No the default answer, so pressing Enter cancels the run rather
            ' than creating the folder.
            Response = MsgBox(MsgText, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, Title)
            If Response = MsgBoxResult.Yes Then
                MkDir(Dir_Out)
            Else
                Exit Sub
            End If
        End If

        Dir_In = ComboBox1.Text
        If Not Dir_In.EndsWith("\") Then Dir_In = Dir_In & "\"

        If Directory.Exists(Dir_In) = False Then
            MsgBox("Please check your Input Directory.", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        ' Removing and then inserting at index 0 moves a reused folder to the top. As a result,
        ' the first five items, which Button3_End saves, are the most recent ones.
        If ComboBox1.Items.Contains(Dir_In) Then
            ComboBox1.Items.Remove(Dir_In)
        End If
        ComboBox1.Items.Insert(0, Dir_In)
        ComboBox1.Text = Dir_In


        If ComboBox2.Items.Contains(Dir_Out) Then
            ComboBox2.Items.Remove(Dir_Out)
        End If
        ComboBox2.Items.Insert(0, Dir_Out)
        ComboBox2.Text = Dir_Out


        ' ListBox2 serves as a queue. dirloop is the index of the next folder to scan, and each
        ' subfolder found is appended at the end, so the loop stops when the index catches up with
        ' the count. Example: for root R with children A and B, where A has child C, the list
        ' becomes R, A, B, C.
        If CheckBox1.Checked Then
            dirloop = 0
            Dim icount As Integer
            Dim FileAttr As Integer

            icount = 1 'initializes the count for the sub directories

            ListBox2.Items.Add(Dir_In)
            While Not ListBox2.Items.Count = dirloop 'loops until the list is full
                subdir = ListBox2.Items.Item(dirloop)
                ' Dir with vbDirectory returns files as well as folders, so GetAttr filters them.
                ' Dir() without arguments continues the last pattern, so no other Dir(pattern)
                ' call may run inside this inner loop without restarting the enumeration.
                FileName = Dir(subdir & "*.*", vbDirectory)  ' Retrieve the first entry.
                MSubDir = 0
                While FileName <> "" ' Start the loop.
                    FileAttr = GetAttr(subdir & FileName)
                    ' Only these exact attribute sets count as folders, so hidden or system
                    ' folders are never descended into. "." and ".." are not queued again.
                    If FileName <> "." And FileName <> ".." And (FileAttr = vbDirectory Or FileAttr = (vbDirectory + vbArchive) Or FileAttr = (vbDirectory + vbReadOnly)) Then
                        icount = icount + 1
                        MSubDir = MSubDir + 1 ' Increment variable.
                        Dir_In = subdir & FileName & "\"
                        ListBox2.Items.Add(Dir_In)
                    End If
                    FileName = Dir()   ' Get next entry.
                End While
                dirloop = dirloop + 1
            End While

            ' This second pass lists the plain files of each collected folder. Each match is
            ' stored with its full path so SortFiles can locate the source.
            For Item = 0 To ListBox2.Items.Count - 1
                Dir_In = ListBox2.Items.Item(Item)
                FileName = Dir(Dir_In, vbNormal) ' Retrieve the first entry.
                While FileName <> "" ' Start the loop.
                    ' Only names containing " - " are taken, because SortFiles() needs it to find
                    ' the artist.
                    If InStr(FileName, " - ") <> 0 Then
                        Uppercase = UCase(FileName)
                        ' Matching uses the upper-cased name, so ".mp3" and ".Mp3" both match.
                        ' Each checkbox enables one type, and the branches are exclusive, so a
                        ' file is queued at most once.
                        If CheckBox2.Checked And Uppercase.EndsWith(".MP3") Then
                            ListBox1.Items.Add(Dir_In & FileName)
                            TotalFiles = TotalFiles + 1
                        ElseIf CheckBox7.Checked And Uppercase.EndsWith(".WMA") Then
                            ListBox1.Items.Add(Dir_In & FileName)
                            TotalFiles = TotalFiles + 1
                        ElseIf CheckBox3.Checked And Uppercase.EndsWith(".WAV") Then
                            ListBox1.Items.Add(Dir_In & FileName)
                            TotalFiles = TotalFiles + 1
                        ElseIf CheckBox4.Checked And Uppercase.EndsWith(".AU") Then
                            ListBox1.Items.Add(Dir_In & FileName)
                            TotalFiles = TotalFiles + 1
                        ElseIf CheckBox5.Checked And Uppercase.EndsWith(".OGG") Then
                            ListBox1.Items.Add(Dir_In & FileName)
                            TotalFiles = TotalFiles + 1
                        End If
                    End If
                    FileName = Dir()   ' Get next entry.
                End While
            Next Item

            ' When nothing matched, the run stops before SortFiles and the summary.
            If ListBox1.Items.Count = 0 Then
                MsgBox("No files found", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            SortFiles()

            ' Folders are checked from the end of the list, so subfolders, which were appended
            ' after their parents, are handled before their parents are tested. SetAttr clears
            ' read-only first. A folder is deleted only if no normal file, no entry other than "."
            ' and "..", and no hidden file remains.
            If RadioButton7.Enabled And RadioButton7.Checked Then
                For Item = ListBox2.Items.Count - 1 To 0 Step -1
                    subdir = ListBox2.Items.Item(Item)
                    SetAttr(subdir, vbNormal)
                    StillDirs = Dir(subdir, vbNormal)
                    If StillDirs = "" Then StillDirs = Dir(subdir, vbDirectory)
                    Do While StillDirs = "." Or StillDirs = ".."
                        StillDirs = Dir()
                    Loop
                    If StillDirs = "" Then StillDirs = Dir(subdir, vbHidden)
                    If StillDirs = "" Then
                        System.IO.Directory.Delete(subdir)
                    End If
                Next Item
            End If

        Else
            ' Without subfolders only Dir_In itself is scanned, using the same name and extension
            ' filter as the subfolder pass.
            FileName = Dir(Dir_In, vbNormal) ' Retrieve the first entry.
            While FileName <> "" ' Start the loop.
                If InStr(FileName, " - ") <> 0 Then
                    Uppercase = UCase(FileName)
                    If CheckBox2.Checked And Uppercase.EndsWith(".MP3") Then
                        ListBox1.Items.Add(Dir_In & FileName)
                        TotalFiles = TotalFiles + 1
                    ElseIf CheckBox7.Checked And Uppercase.EndsWith(".WMA") Then
                        ListBox1.Items.Add(Dir_In & FileName)
                        TotalFiles = TotalFiles + 1
                    ElseIf CheckBox3.Checked And Uppercase.EndsWith(".WAV") Then
                        ListBox1.Items.Add(Dir_In & FileName)
                        TotalFiles = TotalFiles + 1
                    ElseIf CheckBox4.Checked And Uppercase.EndsWith(".AU") Then
                        ListBox1.Items.Add(Dir_In & FileName)
                        TotalFiles = TotalFiles + 1
                    ElseIf CheckBox5.Checked And Uppercase.EndsWith(".OGG") Then
                        ListBox1.Items.Add(Dir_In & FileName)
                        TotalFiles = TotalFiles + 1
                    End If

                End If
                FileName = Dir()   ' Get next entry.
            End While

            If ListBox1.Items.Count = 0 Then
                MsgBox("No files found", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            SortFiles()


        End If

        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 100
        ' When any file was overwritten, the summary reports the overwrite count in place of the
        ' duplicate count.
        If OverwrittenFiles <> 0 Then Summary = CStr(TotalFiles) & " Total Files, " & CStr(OverwrittenFiles) & " Overwriten." _
        Else Summary = CStr(TotalFiles) & " Total Files, " & CStr(DuplicateFiles) & " Duplicates."
        MsgBox(Summary, MsgBoxStyle.OkOnly, "Successful")

    End Sub

    ''' <summary>
    ''' Processes each path in ListBox1 in order, using Dir_Out and three choices: the folder layout
    ''' (RadioButton1), copy or move (RadioButton3 or RadioButton5) and the duplicate option
    ''' (RadioButton8, RadioButton4 or RadioButton11). It updates DuplicateFiles and
    ''' OverwrittenFiles for the summary in Button1_Run.
    ''' </summary>
    Sub SortFiles()
        Dim Files As Single
        Dim Jump As Single, Steps As Single
        Dim SourceFile As String, Position As Single, Letter As String, Artist As String, CurrentItem As String
        Dim Dest As String

        'Setting the jump
        Jump = 1
        ' Steps is halved and Jump doubled until fewer than 100 steps remain, so the bar advances
        ' once every Jump files. Example: 250 files give Steps 62.5 and Jump 4. ProgressBar.Step
        ' is an integer, so 100 / 62.5 = 1.6 is stored as 2.
        Steps = ListBox1.Items.Count
        Do While Steps >= 100
            Steps = Steps / 2
            Jump = Jump * 2
        Loop
        ProgressBar1.Step = 100 / Steps

        'Main Loop
        For Files = 0 To ListBox1.Items.Count - 1
            CurrentItem = ListBox1.Items.Item(Files)

            'Finds where the final backslash is and makes that the begin of the Filename
            If InStr(CurrentItem, "\") <> 0 Then
                SourceFile = CurrentItem
                While True
                    Position = InStr(CurrentItem, "\")
                    If Position = 0 Then
                        Exit While
                    Else
                        CurrentItem = CurrentItem.Remove(0, Position)
                    End If
                End While
            Else
                SourceFile = Dir_In & CurrentItem
            End If

            ' Keeps only the first character and upper-cases it. Anything outside A to Z, such as
            ' the "8" in "8A - Mirror Man.MP3", is filed under the folder "1".
            Letter = UCase(CurrentItem.Remove(1, Len(CurrentItem) - 1))
            If Not (Asc(Letter) > 64 And Asc(Letter) < 91) Or (Asc(Letter) > 96 And Asc(Letter) < 123) Then Letter = "1"
            'Finds the identifing Catogory for the soure folder
            Position = InStr(CurrentItem, " - ")
            ' Keeps the text before " - ". In "Massive Attack - Teardrop.mp3" the match is at
            ' position 15, so the first 14 characters, "Massive Attack", remain.
            Artist = CurrentItem.Remove(Position - 1, Len(CurrentItem) - Position + 1)
            'Sets the directory that the file should go intoo
            'By Artist > Title
            If RadioButton1.Checked Then
                Dest = Dir_Out & Letter & "\" & Artist & "\"
            Else
                Dest = Dir_Out & Artist & "\"
            End If
            'If the directory doesn't exist it will creat it
            If IO.Directory.Exists(Dest) = False Then MkDir(Dest)

            'The actual moving of the file
            If System.IO.File.Exists(SourceFile) Then

                ' A missing target is written only when its full path is under 249 characters.
                ' Longer targets are passed over without being counted.
                If Not System.IO.File.Exists(Dest & CurrentItem) Then
                    If Len(Dest & CurrentItem) < 249 Then
                        If RadioButton3.Checked Then
                            System.IO.File.Copy(SourceFile, Dest & CurrentItem)
                        Else
                            System.IO.File.Move(SourceFile, Dest & CurrentItem)
                        End If
                    End If
                Else    'If the file already exisits
                    ' A duplicate is counted once, whichever option handles it. RadioButton8
                    ' leaves the target alone and, in move mode, deletes the source. RadioButton4
                    ' files the incoming file under Dir_Out\_Have\ unless that folder already
                    ' holds the name. RadioButton11 deletes the existing target and writes the
                    ' source in its place.
                    DuplicateFiles = DuplicateFiles + 1
                    If RadioButton8.Checked Then
                        If RadioButton5.Checked Then
                            System.IO.File.Delete(SourceFile)
                        End If
                    ElseIf RadioButton4.Checked Then
                        If Not IO.Directory.Exists(Dir_Out & "_Have\") Then
                            MkDir(Dir_Out & "_Have\")
                        End If
                        If System.IO.File.Exists(Dir_Out & "_Have\" & CurrentItem) Then
                            If RadioButton5.Checked Then
                                System.IO.File.Delete(SourceFile)
                            End If
                        Else
                            If RadioButton5.Checked Then
                                System.IO.File.Move(SourceFile, Dir_Out & "_Have\" & CurrentItem)
                            Else
                                System.IO.File.Copy(SourceFile, Dir_Out & "_Have\" & CurrentItem)
                            End If
                        End If
                    ElseIf RadioButton11.Checked Then
                        OverwrittenFiles = OverwrittenFiles + 1
                        System.IO.File.Delete(Dest & CurrentItem)
                        If RadioButton5.Checked Then
                            System.IO.File.Move(SourceFile, Dest & CurrentItem)
                        Else
                            System.IO.File.Copy(SourceFile, Dest & CurrentItem)
                        End If
                    End If

                End If
            End If
            ' In Visual Basic, a local declared inside a loop without an initializer keeps its
            ' value between iterations. This one therefore counts the files since the last step
            ' and is reset to 0 after each PerformStep.
            Dim FilesSinceStep As Single
            FilesSinceStep = FilesSinceStep + 1
            If FilesSinceStep = Jump Then
                FilesSinceStep = 0
                ProgressBar1.PerformStep()
                ' Update repaints the bar at once, because the loop runs on the UI thread and no
                ' paint messages are handled until it ends.
                ProgressBar1.Update()
            End If
        Next Files
    End Sub

    ''' <summary>
    ''' Saves up to five entries of each history list under keys "1" to "5", then the option
    ''' choices. End then terminates the application at once, without the usual form closing.
    ''' </summary>
    Private Sub Button3_End(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim NewVal As String
        Dim ItemId As Integer, Counts As Integer
        Counts = ComboBox1.Items.Count
        If Not Counts = 0 Then
            If Counts > 5 Then Counts = 5
            For ItemId = 0 To Counts - 1
                If Not ComboBox1.Items.Item(ItemId) = "" Then
                    SaveSetting("MP3 Sorter", "Dir In", CStr(ItemId + 1), ComboBox1.Items.Item(ItemId))
                End If
            Next ItemId
        End If

        Counts = ComboBox2.Items.Count
        If Not Counts = 0 Then
            If Counts > 5 Then Counts = 5
            For ItemId = 0 To Counts - 1
                If Not ComboBox2.Items.Item(ItemId) = "" Then
                    SaveSetting("MP3 Sorter", "Dir Out", CStr(ItemId + 1), ComboBox2.Items.Item(ItemId))
                End If
            Next ItemId
        End If

        Counts = FileIn.Items.Count
        If Not Counts = 0 Then
            If Counts > 5 Then Counts = 5
            For ItemId = 0 To Counts - 1
                If Not FileIn.Items.Item(ItemId) = "" Then
                    SaveSetting("MP3 Sorter", "PlFileIn", CStr(ItemId + 1), FileIn.Items.Item(ItemId))
                End If
            Next ItemId
        End If

        Counts = CB_Dest.Items.Count
        If Not Counts = 0 Then
            If Counts > 5 Then Counts = 5
            For ItemId = 0 To Counts - 1
                If Not CB_Dest.Items.Item(ItemId) = "" Then
                    SaveSetting("MP3 Sorter", "PLDest", CStr(ItemId + 1), CB_Dest.Items.Item(ItemId))
                End If
            Next ItemId
        End If


        If RB_DO_MS.Checked Then
            ItemId = 1
        Else
            ItemId = 2
        End If
        ' Str puts a leading space before positive numbers (" 1"). Form1_Load reads these values
        ' with Val, which ignores the space.
        SaveSetting("MP3 Sorter", "Settings", "DB Option", Str(ItemId))

        If RadioButton1.Checked Then
            ItemId = 1
        Else
            ItemId = 2
        End If
        SaveSetting("MP3 Sorter", "Settings", "DIR Type", Str(ItemId))

        ' Dup Files uses 1, 2 and 3. Form1_Load maps anything other than 1 or 2 back to
        ' RadioButton4.
        If RadioButton8.Checked Then
            ItemId = 1
        ElseIf RadioButton11.Checked Then
            ItemId = 2
        ElseIf RadioButton4.Checked Then
            ItemId = 3
        End If
        SaveSetting("MP3 Sorter", "Settings", "Dup Files", Str(ItemId))

        If CheckBox1.Checked Then
            NewVal = "True"
        Else
            NewVal = "False"
        End If
        SaveSetting("MP3 Sorter", "Settings", "Include Sub Dir", NewVal)

        If RadioButton6.Checked Then
            ItemId = 1
        Else
            ItemId = 2
        End If
        SaveSetting("MP3 Sorter", "Settings", "Old Dir", Str(ItemId))

        If RadioButton3.Checked Then
            ItemId = 1
        Else
            ItemId = 2
        End If
        SaveSetting("MP3 Sorter", "Settings", "Old Files", Str(ItemId))
        End

    End Sub
    ''' <summary>
    ''' When RB_DO_SA is checked, GroupBox2 and GroupBox5 are disabled and copying (RadioButton3)
    ''' and keeping folders (RadioButton6) are forced. When it is unchecked, the groups are
    ''' re-enabled and moving (RadioButton5) and removing emptied folders (RadioButton7) are forced.
    ''' The handler runs both when the button is checked and when it is unchecked.
    ''' </summary>
    Public Sub RB_DO_SA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DO_SA.CheckedChanged
        If RB_DO_SA.Checked Then
            GroupBox2.Enabled = False
            GroupBox5.Enabled = False
            RadioButton3.Checked = True
            RadioButton6.Checked = True
        Else
            GroupBox2.Enabled = True
            GroupBox5.Enabled = True
            RadioButton5.Checked = True
            RadioButton7.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder is shown with a trailing backslash. Button1_Run reads the path back from
    ''' ComboBox1.Text, not from Dir_In.
    ''' </summary>
    Private Sub Button4_GetIn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim A As Integer
        Dir_In = BrowseForFolder(Me.Handle.ToInt32(), "Please select the directory to be scaned.")
        If Not Dir_In = "" Then
            A = Len(Dir_In)
            ' Dir_In(A - 1) is the last character of the path.
            If Not Dir_In(A - 1) = "\" Then
                ComboBox1.Text = Dir_In & "\"
            Else
                ComboBox1.Text = Dir_In
            End If
        End If
    End Sub

    Private Sub Button5_GetOut(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim A As Integer
        Dir_Out = BrowseForFolder(Me.Handle.ToInt32(), "Please select your MP3 direstory.")
        If Not Dir_Out = "" Then
            A = Len(Dir_Out)
            If Not Dir_Out(A - 1) = "\" Then
                ComboBox2.Text = Dir_Out & "\"
            Else
                ComboBox2.Text = Dir_Out
            End If
        End If
    End Sub

    ''' <summary>
    ''' DeleteSetting removes a whole history section, and it is called only when key "1" exists.
    ''' Options are reset to letter folders, copy, keep folders and skip duplicates. The playlist
    ''' histories FileIn and CB_Dest are left untouched.
    ''' </summary>
    Private Sub Button8_ResetDefaults(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ComboBox1.Items.Clear()
        If Not GetSetting("MP3 Sorter", "Dir In", "1", "") = "" Then DeleteSetting("MP3 Sorter", "Dir In")
        ComboBox1.Text = ""
        ComboBox2.Items.Clear()
        If Not GetSetting("MP3 Sorter", "Dir Out", "1", "") = "" Then DeleteSetting("MP3 Sorter", "Dir Out")
        ComboBox2.Text = ""
        RadioButton1.Checked = True
        RadioButton6.Checked = True
        RadioButton3.Checked = True
        RadioButton8.Checked = True
        ' This also fires RB_DO_SA_CheckedChanged, which re-disables GroupBox2 and GroupBox5.
        RB_DO_SA.Checked = True
    End Sub

    ''' <summary>
    ''' Copies or moves each file listed in a playlist into CB_Dest.Text. Every line not starting
    ''' with "#" is split at its last backslash into folder and file name. A target that already
    ''' exists is left as it is.
    ''' </summary>
    Private Sub Btn_Run_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Run.Click
        Btn_Run.Enabled = False

        'Combobox
        If FileIn.Items.Contains(FileIn.Text) Then FileIn.Items.Remove(FileIn.Text)
        FileIn.Items.Insert(0, FileIn.Text)
        If CB_Dest.Items.Contains(CB_Dest.Text) Then CB_Dest.Items.Remove(CB_Dest.Text)
        CB_Dest.Items.Insert(0, CB_Dest.Text)
        Dim i As Integer = 0
        StatusBarPanel1.Text = ""
        StatusBarPanel2.Text = ""
        Dim Values As Object
        Dim Checking As String
        Dim Filename As String = ""    'MP3 File Name such as :8A - Mirror Man.MP3
        Dim Path As String = ""    'Current path of the file Filename Is in Such as:E:\MP3\Electronic\Massive Attack\
        Dim Dest As String = CB_Dest.Text    'Destination of the file Such as:E:\MP3\Electronic\Massive Attack\
        ' Finally closes file number 1 and re-enables the button even if a copy or move throws.
        ' The exception itself still propagates to the caller.
        Try
            FileOpen(1, FileIn.Text, OpenMode.Input)
            Do While Not EOF(1)
                Checking = LineInput(1)
                If Checking.StartsWith("#") = False Then
                    ' Values(i) at the upper bound is the last segment, the file name. A line
                    ' without backslashes becomes the whole name with an empty Path.
                    Values = Checking.Split("\"c)    'Breaks the values by going over to the \
                    i = Values.GetUpperBound(0)    'Finds the nuber of vals - 1
                    Filename = Values(i)
                    Path = Strings.Left(Checking, Len(Checking) - Len(Filename))
                    ' A path counts as absolute only when ":" is its second character. Otherwise
                    ' the playlist's drive is prefixed: with playlist "E:\Lists\mix.m3u" and the
                    ' line "MP3\Band\Band - Song.mp3", Path becomes "E:\MP3\Band\".
                    If InStr(Path, ":") <> 2 Then
                        Path = Strings.Left(FileIn.Text, 2) & "\" & Path
                    End If
                    If IO.File.Exists(Path & Filename) = True Then
                        If Not System.IO.File.Exists(Dest & Filename) = True Then
                            If RB_Copy.Checked Then
                                StatusBarPanel2.Text = "Coping: " & Filename
                                System.IO.File.Copy(Path & Filename, Dest & Filename)
                            Else
                                StatusBarPanel2.Text = "Moving: " & Filename
                                System.IO.File.Move(Path & Filename, Dest & Filename)
                            End If
                        End If
                    End If
                End If
                ' StatusBarPanel1 counts every line read, including "#" lines and entries that
                ' were skipped.
                StatusBarPanel1.Text = CStr(Val(StatusBarPanel1.Text) + 1)
            Loop
        Finally
            FileClose(1)
            Btn_Run.Enabled = True
        End Try
    End Sub

    Private Sub Btn_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_1.Click
        With AxCommonDialog1
            .FileName = ""
            .DialogTitle = "Open"
            ' With CancelError off, cancelling returns an empty FileName instead of raising an
            ' error, and the length check below handles that.
            .CancelError = False
            .InitDir = ComboBox2.Text
            .Filter = "Playlist File(*.m3u)|*.m3u"
            .ShowOpen()
            If Len(.FileName) = 0 Then
                Exit Sub
            Else
                FileIn.Text = .FileName
            End If
        End With
    End Sub

    Private Sub Btn_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_2.Click
        Dim Dir_Out As String
        Dir_Out = BrowseForFolder(Me.Handle.ToInt32(), "Please select the directory to be scaned.")
        ' A backslash is appended because Btn_Run_Click joins CB_Dest.Text and the file name
        ' directly.
        If Not Dir_Out = "" Then CB_Dest.Text = Dir_Out & "\"
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        ' Exit goes through Button3_End so the histories and options are saved before the program
        ' ends.
        Button3_End("", System.EventArgs.Empty)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ListBox3.Items.Add("This Tab is not working yet.  I would like to make it scan a MP3 Library and make a customiseavle HTML page")
    End Sub
End Class
