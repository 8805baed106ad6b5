''' <summary>
''' Child process for the tests: starts the program through its own entry point, with this
''' process's command line, and prints the main window's state once it is idle. With LAUNCH_SET
''' set, it then changes the options; either way it leaves by File menu: exit.
''' </summary>
Module Launcher

  Sub Main(args As String())
    AddHandler Application.Idle, AddressOf Report
    GetType(HashForm).Assembly.EntryPoint.Invoke(Nothing, {args})
  End Sub

  Private Sub Report(sender As Object, e As EventArgs)
    RemoveHandler Application.Idle, AddressOf Report
    Dim l_oForm As HashForm = CType(Application.OpenForms(0), HashForm)
    Console.WriteLine("Title=" & l_oForm.Text)
    Console.WriteLine("Types=" & l_oForm.HashTypeComboBox.Items.Count & " " & l_oForm.HashTypeComboBox.SelectedIndex)
    Console.WriteLine("Options=" & l_oForm.UppercaseMenuItem.Checked & " " & l_oForm.AddTopMenuItem.Checked & " " & l_oForm.IgnoreBlankLinesMenuItem.Checked)
    Console.WriteLine("Layout=" & l_oForm.OutputFormatOneMenuItem.Checked & " " & l_oForm.OutputFormatTwoMenuItem.Checked & " " & l_oForm.OutputFormatThreeMenuItem.Checked)
    Console.WriteLine("Output=" & l_oForm.MainTextBox.Text)
    Console.WriteLine("Result=" & l_oForm.ResultTextBox.Text)
    If Environment.GetEnvironmentVariable("LAUNCH_SET") IsNot Nothing Then
      l_oForm.HashTypeComboBox.SelectedIndex = 5
      l_oForm.UppercaseMenuItem.PerformClick()
      l_oForm.AddTopMenuItem.PerformClick()
      l_oForm.IgnoreBlankLinesMenuItem.PerformClick()
      l_oForm.OutputFormatThreeMenuItem.PerformClick()
    End If
    l_oForm.ExitMenuItem.PerformClick()
  End Sub

End Module
