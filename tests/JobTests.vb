Imports System.Reflection

''' <summary>
''' One short test a job, each driven the way the window drives it
''' </summary>
Public Class JobTests

  Private Const Md5Abc As String = "900150983cd24fb0d6963f7d28e17f72"
  Private Const Md5Hello As String = "5d41402abc4b2a76b9719d911017c592"

  ''' <summary>
  ''' Start the program in a child process through its entry point, as a user starts it
  ''' </summary>
  Private Shared Function Launch(p_sHome As String, p_bSet As Boolean, ParamArray p_saFiles As String()) As Dictionary(Of String, String)
    ' Tests.exe runs the launcher's Main, which prints the window's state. Each file is quoted so
    ' paths with spaces stay single arguments.
    Dim l_oInfo As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tests.exe") & """ " & String.Join(" ", p_saFiles.Select(Function(f) """" & f & """")))
    l_oInfo.UseShellExecute = False
    l_oInfo.RedirectStandardOutput = True
    ' A fresh HOME gives the child its own settings, so one run's saved options can't reach
    ' another run.
    l_oInfo.EnvironmentVariables("HOME") = p_sHome
    ' This is cleared so an inherited value can't take precedence over the fresh HOME.
    l_oInfo.EnvironmentVariables.Remove("XDG_DATA_HOME")
    If p_bSet Then l_oInfo.EnvironmentVariables("LAUNCH_SET") = "1"
    Using l_oProcess As Process = Process.Start(l_oInfo)
      ' Reading starts before the wait so a full output pipe can't stall the child while the test
      ' waits on it.
      Dim l_oOutput = l_oProcess.StandardOutput.ReadToEndAsync()
      If Not l_oProcess.WaitForExit(60000) Then l_oProcess.Kill()
      ' Each printed line is key=value. It is split at the first '=' only, so a value holding '='
      ' stays whole.
      Return l_oOutput.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToDictionary(Function(l) l.Split("="c)(0), Function(l) l.Substring(l.IndexOf("="c) + 1))
    End Using
  End Function

  <Fact>
  Public Sub Start_OpensWindowWithVersionTitleSixTypesAndSavedOptions_AndHashesCommandLineFiles()
    Dim l_oVersion As Version = GetType(HashForm).Assembly.GetName().Version
    ' TempFile makes a new folder, and its directory serves as an empty home, so defaults load.
    Dim l_sHome As String = Path.GetDirectoryName(TempFile("home", ""))
    ' A folder among the arguments should be skipped, so only two lines are expected in Output.
    Dim l_sFolder As String = Path.GetDirectoryName(TempFile("x", ""))
    Dim l_oState = Launch(l_sHome, False, TempFile("abc.txt", "abc"), l_sFolder, TempFile("hello.txt", "hello"))
    Assert.Equal(StringResolver.GetString(-1964309330) & l_oVersion.Major & StringResolver.GetString(-1964309338) & l_oVersion.Minor, l_oState("Title"))
    Assert.Equal("6 0", l_oState("Types"))
    ' These are the defaults: uppercase on, add-top off, ignore blank lines on, with the first
    ' layout.
    Assert.Equal("True False True", l_oState("Options"))
    Assert.Equal("True False False", l_oState("Layout"))
    ' The hashes are uppercase because of the default, in argument order because add-top is off.
    ' Result holds the last file's hash.
    Assert.Equal(Md5Abc.ToUpper() & StringResolver.GetString(-1964308962) & Md5Hello.ToUpper(), l_oState("Output"))
    Assert.Equal(Md5Hello.ToUpper(), l_oState("Result"))
  End Sub

  <Fact>
  Public Sub Options_AreSavedOnCloseAndRestoredAtNextStart()
    Dim l_sHome As String = Path.GetDirectoryName(TempFile("home", ""))
    ' This run selects CRC32, toggles all three options and picks the third layout, then exits so
    ' the options are saved.
    Launch(l_sHome, True)
    Dim l_oState = Launch(l_sHome, False)
    Assert.Equal("6 5", l_oState("Types"))
    ' Each flag is the default toggled once: True False True becomes False True False.
    Assert.Equal("False True False", l_oState("Options"))
    Assert.Equal("False False True", l_oState("Layout"))
  End Sub

  <Fact>
  Public Sub OpenButton_HashesEachFilePickedInTheDialog()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Dim l_sHello As String = TempFile("hello.txt", "hello")
    Using l_oForm As HashForm = OpenWindow()
      ' The file dialog is filled through its private name box and OK button. Two quoted paths in
      ' the name box pick both files at once.
      Dim l_oMessages = Answer(AddressOf l_oForm.OpenButton.PerformClick,
        Sub(p_oDialog)
          Dim l_oFields As Type = GetType(FileDialog)
          Dim l_oName = CType(l_oFields.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(l_oForm.OpenDialog), ComboBox)
          l_oName.Text = """" & l_sAbc & """ """ & l_sHello & """"
          CType(l_oFields.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(l_oForm.OpenDialog), Button).PerformClick()
        End Sub)
      ' No message box means both files opened without error.
      Assert.Empty(l_oMessages)
      Assert.Equal({Md5Abc, Md5Hello}, OutputLines(l_oForm))
      Assert.Equal(Md5Hello, l_oForm.ResultTextBox.Text)
      Assert.Equal(StringResolver.GetString(-1964308556), l_oForm.StatusLabel.Text)
    End Using
  End Sub

  <Fact>
  Public Sub OpenPath_HashesTheTypedFile()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Using l_oForm As HashForm = OpenWindow()
      Answer(AddressOf l_oForm.OpenPathMenuItem.PerformClick, TypeIn(l_sAbc))
      Assert.Equal(Md5Abc, l_oForm.MainTextBox.Text)
      ' The label must sit in the status bar, not just exist, for the user to see it.
      Assert.Contains(l_oForm.StatusLabel, l_oForm.StatusBar.Items.Cast(Of ToolStripItem)())
      Assert.Equal(StringResolver.GetString(-1964308556), l_oForm.StatusLabel.Text)
    End Using
  End Sub

  <Fact>
  Public Sub Drop_HashesDroppedFilesAndSkipsFolders()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Using l_oForm As HashForm = OpenWindow()
      ' The effect starts as None, so reading Copy proves the window's drag-enter handler set it.
      Dim l_oEnter As New DragEventArgs(New DataObject(DataFormats.FileDrop, {l_sAbc}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
      Raise(l_oForm, "OnDragEnter", l_oEnter)
      Assert.Equal(DragDropEffects.Copy, l_oEnter.Effect)
      ' Dropping a file with its own folder must give one line, since folders are skipped.
      Drop(l_oForm, l_sAbc, Path.GetDirectoryName(l_sAbc))
      Assert.Equal(Md5Abc, l_oForm.MainTextBox.Text)
      Assert.Equal(StringResolver.GetString(-1964308556), l_oForm.StatusLabel.Text)
    End Using
  End Sub

  <Fact>
  Public Sub Convert_HashesEachLineOfTheInput()
    Using l_oForm As HashForm = OpenWindow()
      ' OpenWindow turns ignore-blank-lines on, so the empty middle line adds nothing.
      l_oForm.InputTextBox.Text = "abc" & Environment.NewLine & Environment.NewLine & "hello"
      l_oForm.ConvertButton.PerformClick()
      Assert.Equal({Md5Abc, Md5Hello}, OutputLines(l_oForm))
    End Using
  End Sub

  <Fact>
  Public Sub Options_ShapeTheOutputLine()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Using l_oForm As HashForm = OpenWindow()
      ' One click turns uppercase on, because OpenWindow left it off.
      l_oForm.UppercaseMenuItem.PerformClick()
      l_oForm.OutputFormatTwoMenuItem.PerformClick()
      l_oForm.HashTypeComboBox.SelectedIndex = 5
      Drop(l_oForm, l_sAbc)
      ' The second layout adds a separator and the path after the hash. The result box keeps the
      ' hash alone.
      Assert.Equal("352441C2" & StringResolver.GetString(-1964308882) & l_sAbc, l_oForm.MainTextBox.Text)
      Assert.Equal("352441C2", l_oForm.ResultTextBox.Text)
    End Using
  End Sub

  <Fact>
  Public Sub Save_StopsAtTheHiddenFilterWithTheCodesOwnMessage()
    Using l_oForm As HashForm = OpenWindow()
      ' With no answer given, any dialog is closed. Exactly one message box must appear along the
      ' way.
      Dim l_oMessages = Answer(AddressOf l_oForm.SaveMenuItem.PerformClick)
      Assert.Contains(": " & StringResolver.GetString(-1964310158), Assert.Single(l_oMessages))
    End Using
  End Sub

  <Fact>
  Public Sub CopyButtons_PutOutputAndResultOnTheClipboard_AndAClickSelectsTheResult()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Using l_oForm As HashForm = OpenWindow()
      l_oForm.InputTextBox.Text = "hello"
      l_oForm.ConvertButton.PerformClick()
      ' The output now holds two lines (hello, then abc), and the result holds the last one, abc.
      Drop(l_oForm, l_sAbc)
      l_oForm.CopyTextButton.PerformClick()
      Assert.Equal(l_oForm.MainTextBox.Text, Clipboard.GetText())
      l_oForm.CopyResultButton.PerformClick()
      Assert.Equal(Md5Abc, Clipboard.GetText())
      ' Clearing the selection first means the click alone has to select the result.
      l_oForm.ResultTextBox.Select(0, 0)
      Raise(l_oForm.ResultTextBox, "OnClick", EventArgs.Empty)
      Assert.Equal(Md5Abc, l_oForm.ResultTextBox.SelectedText)
    End Using
  End Sub

  <Fact>
  Public Sub ClearButton_EmptiesTheOutput()
    Using l_oForm As HashForm = OpenWindow()
      l_oForm.InputTextBox.Text = "abc"
      l_oForm.ConvertButton.PerformClick()
      l_oForm.ClearButton.PerformClick()
      Assert.Equal(String.Empty, l_oForm.MainTextBox.Text)
    End Using
  End Sub

  <Fact>
  Public Sub AboutBox_OpensFromMenuAndLogo_ShowsVersionAndMainIcon_AndClosesWithItsButton()
    Using l_oForm As HashForm = OpenWindow()
      Dim l_oSeen As New List(Of String)
      Dim l_oClose As Action(Of Form) =
        Sub(p_oAbout)
          Dim l_oAbout As AboutForm = CType(p_oAbout, AboutForm)
          l_oSeen.Add(l_oAbout.VersionLabel.Text)
          ' The about box reuses the main form's icon object and shows the logo at 160 wide,
          ' against 64 in the main window.
          Assert.Same(My.MyProject.Forms.HashForm.Icon, l_oAbout.Icon)
          Assert.Equal(160, l_oAbout.LogoPictureBox.Image.Width)
          l_oAbout.OkButton.PerformClick()
        End Sub
      ' The menu item and the logo must both open the about box, so its version label is captured
      ' twice.
      Answer(AddressOf l_oForm.AboutMenuItem.PerformClick, l_oClose)
      Answer(Sub() Raise(l_oForm.LogoPictureBox, "OnClick", EventArgs.Empty), l_oClose)
      Dim l_sVersion As String = "Version " & GetType(HashForm).Assembly.GetName().Version.ToString()
      Assert.Equal({l_sVersion, l_sVersion}, l_oSeen)
      Assert.Equal(64, l_oForm.LogoPictureBox.Image.Width)
    End Using
  End Sub

  <Fact>
  Public Sub AboutBox_LinkAndLogoShowTheCodesMessageWhereThePageCantOpen()
    ' Mono here hands no web address to a browser; an empty PATH makes that so on any machine.
    Dim l_sPath As String = Environment.GetEnvironmentVariable("PATH")
    ' An empty new folder as PATH leaves no browser to start. The Finally block puts the old PATH
    ' back for later tests.
    Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(TempFile("none", "")))
    Try
      Using l_oAbout As New AboutForm()
        l_oAbout.Show()
        Dim l_oMessages = Answer(Sub() Raise(l_oAbout.WebsiteLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(l_oAbout.WebsiteLink.Links(0))))
        l_oMessages.AddRange(Answer(Sub() Raise(l_oAbout.LogoPictureBox, "OnClick", EventArgs.Empty)))
        ' One message is expected for the link and one for the logo.
        Assert.Equal(2, l_oMessages.Count)
        Assert.All(l_oMessages, Sub(m) Assert.EndsWith(": Couldn't browse that link.", m))
      End Using
    Finally
      Environment.SetEnvironmentVariable("PATH", l_sPath)
    End Try
  End Sub

  <Fact>
  Public Sub ExitMenu_ClosesTheWindow()
    Using l_oForm As HashForm = OpenWindow()
      ' Exit must close and dispose the window, not just hide it.
      l_oForm.ExitMenuItem.PerformClick()
      Assert.True(l_oForm.IsDisposed)
    End Using
  End Sub

End Class
