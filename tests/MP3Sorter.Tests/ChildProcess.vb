''' <summary>
''' The test assembly's entry point, which SaveAndExitTests runs as a child process, since End ends
''' the whole process. "save BUTTON NAME..." puts six input folders /in1\ to /in6\ on top of
''' ComboBox1, checks the options named and clicks BUTTON; "show" starts Form1 and prints
''' ComboBox1's entries and the names of the checked options.
''' </summary>
Module ChildProcess
    Function Main(ByVal args() As String) As Integer
        Dim Form As New Form1()
        Form.Show()
        Dim Options = Form.TabPage2.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})) _
            .OfType(Of RadioButton)().Cast(Of Object)().Concat({Form.CheckBox1}).ToList()
        If args(0) = "show" Then
            Console.WriteLine(String.Join("|", Form.ComboBox1.Items.Cast(Of String)()))
            Console.WriteLine(String.Join(" ", Options.Where(Function(o) o.Checked).Select(Function(o) CStr(o.Name)).OrderBy(Function(n) n)))
            Return 0
        End If
        For Item = 1 To 6
            Form.ComboBox1.Items.Insert(0, "/in" & Item & "\")
        Next
        For Each Name In args.Skip(2)
            Options.First(Function(o) o.Name = Name).Checked = True
        Next
        Form.TabControl1.SelectedIndex = If(args(1) = "Btn_Exit", 2, 0)
        Dim Clicked = If(args(1) = "Btn_Exit", Form.Btn_Exit, Form.Button3)
        Clicked.PerformClick()
        Return 1
    End Function
End Module
