Option Strict Off
Option Explicit On

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RB_DO_SA = New System.Windows.Forms.RadioButton()
        Me.RB_DO_MS = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FileIn = New System.Windows.Forms.ComboBox()
        Me.Btn_1 = New System.Windows.Forms.Button()
        Me.Lable6 = New System.Windows.Forms.Label()
        Me.CB_Dest = New System.Windows.Forms.ComboBox()
        Me.Btn_2 = New System.Windows.Forms.Button()
        Me.RB_Copy = New System.Windows.Forms.RadioButton()
        Me.RB_Move = New System.Windows.Forms.RadioButton()
        Me.Btn_Run = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.AxCommonDialog1 = New AxMSComDlg.AxCommonDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(464, 354)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.ComboBox1, Me.Button4, Me.Label2, Me.ComboBox2, Me.Button5, Me.CheckBox1, Me.GroupBox4, Me.Button1, Me.Button3, Me.ProgressBar1, Me.Label3, Me.ListBox1, Me.Label4, Me.ListBox2})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(456, 328)
        Me.TabPage1.Text = "Sort"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox3, Me.RB_DO_SA, Me.RB_DO_MS, Me.GroupBox5, Me.GroupBox2, Me.Button8})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(456, 328)
        Me.TabPage2.Text = "Options"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.FileIn, Me.Btn_1, Me.Lable6, Me.CB_Dest, Me.Btn_2, Me.RB_Copy, Me.RB_Move, Me.Btn_Run, Me.Btn_Exit})
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(456, 328)
        Me.TabPage3.Text = "Playlist"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.ComboBox3, Me.Button2, Me.CheckBox6, Me.Button6, Me.ListBox3})
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(456, 328)
        Me.TabPage4.Text = "HTML Library"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.Text = "Input Directory:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(8, 30)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(360, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(376, 29)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Browse..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.Text = "Output Directory:"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(8, 76)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(360, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(376, 75)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 23)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Browse..."
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Include Sub Directories"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox2, Me.CheckBox7, Me.CheckBox3, Me.CheckBox4, Me.CheckBox5})
        Me.GroupBox4.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(440, 48)
        Me.GroupBox4.Text = "File Types"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(72, 20)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "MP3"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(88, 18)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 20)
        Me.CheckBox7.TabIndex = 7
        Me.CheckBox7.Text = "WMA"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(168, 18)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 20)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "WAV"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(248, 18)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(72, 20)
        Me.CheckBox4.TabIndex = 9
        Me.CheckBox4.Text = "AU"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(328, 18)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(72, 20)
        Me.CheckBox5.TabIndex = 10
        Me.CheckBox5.Text = "OGG"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Sort"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(116, 184)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 25)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Save && Exit"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(224, 186)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(224, 20)
        Me.ProgressBar1.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.Text = "Files Found:"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(8, 232)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(216, 95)
        Me.ListBox1.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(232, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.Text = "Directories Scanned:"
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(232, 232)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(216, 95)
        Me.ListBox2.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton1, Me.RadioButton2})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 90)
        Me.GroupBox1.Text = "Directory Structure"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton1.TabIndex = 16
        Me.RadioButton1.Text = "Output\Letter\Artist"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton2.TabIndex = 17
        Me.RadioButton2.Text = "Output\Artist"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton8, Me.RadioButton11, Me.RadioButton4})
        Me.GroupBox3.Location = New System.Drawing.Point(232, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 90)
        Me.GroupBox3.Text = "Duplicate Files"
        '
        'RadioButton8
        '
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton8.TabIndex = 18
        Me.RadioButton8.Text = "Keep Existing File"
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton11.TabIndex = 19
        Me.RadioButton11.Text = "Overwrite"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton4.TabIndex = 20
        Me.RadioButton4.Text = "Move to _Have Directory"
        '
        'RB_DO_SA
        '
        Me.RB_DO_SA.Checked = True
        Me.RB_DO_SA.Location = New System.Drawing.Point(8, 106)
        Me.RB_DO_SA.Name = "RB_DO_SA"
        Me.RB_DO_SA.Size = New System.Drawing.Size(200, 20)
        Me.RB_DO_SA.TabIndex = 21
        Me.RB_DO_SA.Text = "Safe Defaults"
        '
        'RB_DO_MS
        '
        Me.RB_DO_MS.Location = New System.Drawing.Point(232, 106)
        Me.RB_DO_MS.Name = "RB_DO_MS"
        Me.RB_DO_MS.Size = New System.Drawing.Size(200, 20)
        Me.RB_DO_MS.TabIndex = 22
        Me.RB_DO_MS.Text = "My Own Choice"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton3, Me.RadioButton5})
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(8, 132)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(216, 68)
        Me.GroupBox5.Text = "Source Files"
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton3.TabIndex = 23
        Me.RadioButton3.Text = "Copy"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton5.TabIndex = 24
        Me.RadioButton5.Text = "Move"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton6, Me.RadioButton7})
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(232, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 68)
        Me.GroupBox2.Text = "Source Directories"
        '
        'RadioButton6
        '
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton6.TabIndex = 25
        Me.RadioButton6.Text = "Keep Directories"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton7.TabIndex = 26
        Me.RadioButton7.Text = "Delete Emptied Directories"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(8, 212)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(120, 25)
        Me.Button8.TabIndex = 27
        Me.Button8.Text = "Reset Defaults"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.Text = "Playlist File:"
        '
        'FileIn
        '
        Me.FileIn.Location = New System.Drawing.Point(8, 30)
        Me.FileIn.Name = "FileIn"
        Me.FileIn.Size = New System.Drawing.Size(360, 21)
        Me.FileIn.TabIndex = 28
        '
        'Btn_1
        '
        Me.Btn_1.Location = New System.Drawing.Point(376, 29)
        Me.Btn_1.Name = "Btn_1"
        Me.Btn_1.Size = New System.Drawing.Size(72, 23)
        Me.Btn_1.TabIndex = 29
        Me.Btn_1.Text = "Browse..."
        '
        'Lable6
        '
        Me.Lable6.Location = New System.Drawing.Point(8, 58)
        Me.Lable6.Name = "Lable6"
        Me.Lable6.Size = New System.Drawing.Size(200, 16)
        Me.Lable6.Text = "Destination Directory:"
        '
        'CB_Dest
        '
        Me.CB_Dest.Location = New System.Drawing.Point(8, 76)
        Me.CB_Dest.Name = "CB_Dest"
        Me.CB_Dest.Size = New System.Drawing.Size(360, 21)
        Me.CB_Dest.TabIndex = 30
        '
        'Btn_2
        '
        Me.Btn_2.Location = New System.Drawing.Point(376, 75)
        Me.Btn_2.Name = "Btn_2"
        Me.Btn_2.Size = New System.Drawing.Size(72, 23)
        Me.Btn_2.TabIndex = 31
        Me.Btn_2.Text = "Browse..."
        '
        'RB_Copy
        '
        Me.RB_Copy.Checked = True
        Me.RB_Copy.Location = New System.Drawing.Point(8, 104)
        Me.RB_Copy.Name = "RB_Copy"
        Me.RB_Copy.Size = New System.Drawing.Size(72, 20)
        Me.RB_Copy.TabIndex = 32
        Me.RB_Copy.Text = "Copy"
        '
        'RB_Move
        '
        Me.RB_Move.Location = New System.Drawing.Point(88, 104)
        Me.RB_Move.Name = "RB_Move"
        Me.RB_Move.Size = New System.Drawing.Size(72, 20)
        Me.RB_Move.TabIndex = 33
        Me.RB_Move.Text = "Move"
        '
        'Btn_Run
        '
        Me.Btn_Run.Location = New System.Drawing.Point(8, 132)
        Me.Btn_Run.Name = "Btn_Run"
        Me.Btn_Run.Size = New System.Drawing.Size(100, 25)
        Me.Btn_Run.TabIndex = 34
        Me.Btn_Run.Text = "Run"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(116, 132)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(100, 25)
        Me.Btn_Exit.TabIndex = 35
        Me.Btn_Exit.Text = "Save && Exit"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.Text = "MP3 Library:"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(8, 30)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(360, 21)
        Me.ComboBox3.TabIndex = 36
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(376, 29)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 23)
        Me.Button2.TabIndex = 37
        Me.Button2.Text = "Browse..."
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(8, 58)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox6.TabIndex = 38
        Me.CheckBox6.Text = "Include Sub Directories"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(8, 84)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 25)
        Me.Button6.TabIndex = 39
        Me.Button6.Text = "Create"
        '
        'ListBox3
        '
        Me.ListBox3.Location = New System.Drawing.Point(8, 116)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(440, 199)
        Me.ListBox3.TabIndex = 40
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 356)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(464, 22)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 80
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 378)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "MP3 Sorter"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_DO_MS As System.Windows.Forms.RadioButton
    Friend WithEvents RB_DO_SA As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents RB_Copy As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Move As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Run As System.Windows.Forms.Button
    Friend WithEvents CB_Dest As System.Windows.Forms.ComboBox
    Friend WithEvents FileIn As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_2 As System.Windows.Forms.Button
    Friend WithEvents Btn_1 As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents AxCommonDialog1 As AxMSComDlg.AxCommonDialog
    Friend WithEvents Lable6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
End Class
