''' <summary>
''' The test assembly's entry point, which SaveAndExitTests runs as a child process, since End ends
''' the whole process. "save BUTTON PREFIX NAME..." puts six input folders PREFIX1\ to PREFIX6\ on
''' top of ComboBox1, checks the named options and clicks BUTTON; "show" starts Form1 and prints
''' ComboBox1's entries and the checked options.
''' </summary>
Module ChildProcess
    Function Main(ByVal args() As String) As Integer
        Dim Form As New Form1()
        Form.Show()
        Dim Options = Form.TabPage2.Controls.Cast(Of Control)().Concat(Form.GroupBox1.Controls.Cast(Of Control)()) _
            .Concat(Form.GroupBox2.Controls.Cast(Of Control)()).Concat(Form.GroupBox3.Controls.Cast(Of Control)()) _
            .Concat(Form.GroupBox5.Controls.Cast(Of Control)()).OfType(Of RadioButton)().Cast(Of ButtonBase)().Concat({Form.CheckBox1})
        If args(0) = "show" Then
            Console.WriteLine(String.Join("|", Form.ComboBox1.Items.Cast(Of String)()))
            Console.WriteLine(String.Join(" ", Options.Where(Function(o) CBool(CallByName(o, "Checked", CallType.Get))).Select(Function(o) o.Name).OrderBy(Function(n) n)))
            Return 0
        End If
        For Item = 1 To 6
            Form.ComboBox1.Items.Insert(0, args(2) & Item & "\")
        Next
        For Each Name In args.Skip(3)
            CallByName(Options.First(Function(o) o.Name = Name), "Checked", CallType.Set, True)
        Next
        CType(CallByName(Form, args(1), CallType.Get), Button).PerformClick()
        Return 1
    End Function
End Module
