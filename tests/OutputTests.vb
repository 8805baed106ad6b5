''' <summary>
''' The rules of the main window that shape what its jobs put in the output
''' </summary>
Public Class OutputTests

  <Fact>
  Public Sub BlankLines_AreSkippedWhileTheOptionIsOn_AndHashedWhileOff()
    Using l_oForm As HashForm = OpenWindow()
      ' "abc" with two newlines splits into "abc" and two empty lines. With the option off, each
      ' empty line hashes to the MD5 of empty input.
      l_oForm.InputTextBox.Text = "abc" & Environment.NewLine & Environment.NewLine
      l_oForm.ConvertButton.PerformClick()
      Assert.Equal({"900150983cd24fb0d6963f7d28e17f72"}, OutputLines(l_oForm))
      l_oForm.ClearButton.PerformClick()
      l_oForm.IgnoreBlankLinesMenuItem.PerformClick()
      l_oForm.ConvertButton.PerformClick()
      Assert.Equal({"900150983cd24fb0d6963f7d28e17f72", "d41d8cd98f00b204e9800998ecf8427e", "d41d8cd98f00b204e9800998ecf8427e"}, OutputLines(l_oForm))
    End Using
  End Sub

  <Fact>
  Public Sub TheCaseOption_AppliesToTextHashesOfEitherCase()
    Using l_oForm As HashForm = OpenWindow()
      ' CRC32 in lowercase gives "352441c2". The uppercase toggle then applies only to the MD5
      ' line made after it, so earlier lines keep their case.
      l_oForm.HashTypeComboBox.SelectedIndex = 5
      l_oForm.InputTextBox.Text = "abc"
      l_oForm.ConvertButton.PerformClick()
      l_oForm.HashTypeComboBox.SelectedIndex = 0
      l_oForm.UppercaseMenuItem.PerformClick()
      l_oForm.ConvertButton.PerformClick()
      Assert.Equal({"352441c2", "900150983CD24FB0D6963F7D28E17F72"}, OutputLines(l_oForm))
    End Using
  End Sub

  <Fact>
  Public Sub NewLines_GoAtTheBottom_OrAtTheTopWhileAddTopIsOn()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Dim l_sHello As String = TempFile("hello.txt", "hello")
    Using l_oForm As HashForm = OpenWindow()
      ' With add-top off, files appear in drop order. With it on, each new line goes above, so
      ' hello ends up over abc.
      Drop(l_oForm, l_sAbc, l_sHello)
      Assert.Equal({"900150983cd24fb0d6963f7d28e17f72", "5d41402abc4b2a76b9719d911017c592"}, OutputLines(l_oForm))
      l_oForm.ClearButton.PerformClick()
      l_oForm.AddTopMenuItem.PerformClick()
      Drop(l_oForm, l_sAbc, l_sHello)
      Assert.Equal({"5d41402abc4b2a76b9719d911017c592", "900150983cd24fb0d6963f7d28e17f72"}, OutputLines(l_oForm))
      l_oForm.InputTextBox.Text = "abc"
      ' The converted line lands below the two dropped lines here, even with add-top on.
      l_oForm.ConvertButton.PerformClick()
      Assert.Equal({"5d41402abc4b2a76b9719d911017c592", "900150983cd24fb0d6963f7d28e17f72", "900150983cd24fb0d6963f7d28e17f72"}, OutputLines(l_oForm))
    End Using
  End Sub

  <Fact>
  Public Sub TheThreeLayouts_ActAsARadioGroup_AndEachShapesTheLine()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Dim l_sHash As String = "900150983cd24fb0d6963f7d28e17f72"
    Using l_oForm As HashForm = OpenWindow()
      Dim l_oItems = {l_oForm.OutputFormatOneMenuItem, l_oForm.OutputFormatTwoMenuItem, l_oForm.OutputFormatThreeMenuItem}
      Dim l_saLines = {l_sHash, l_sHash & StringResolver.GetString(-1964308882) & l_sAbc, l_sHash & StringResolver.GetString(-1964308970) & l_sAbc}
      ' The order 2, 0, 1 moves the check from a different item each time. One checked item after
      ' each click shows they act as a radio group.
      For Each l_iItem As Integer In {2, 0, 1}
        l_oItems(l_iItem).PerformClick()
        Assert.Equal(l_iItem, Array.FindIndex(l_oItems, Function(i) i.Checked))
        Assert.Single(l_oItems, Function(i) i.Checked)
        l_oForm.ClearButton.PerformClick()
        Drop(l_oForm, l_sAbc)
        Assert.Equal(l_saLines(l_iItem), l_oForm.MainTextBox.Text)
      Next
    End Using
  End Sub

  <Fact>
  Public Sub AFileThatCantBeRead_ShowsComputeFileHashsErrorResult()
    Dim l_sAbc As String = TempFile("abc.txt", "abc")
    Using l_oForm As HashForm = OpenWindow()
      ' An exclusive lock keeps the program from reading the file during the drop.
      Using New FileStream(l_sAbc, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        Drop(l_oForm, l_sAbc)
      End Using
      ' HashHelper returns "Error!". The lowercase option applies to it like a digest, giving
      ' "error!".
      Assert.Equal("error!", l_oForm.ResultTextBox.Text)
      Assert.Equal("error!", l_oForm.MainTextBox.Text)
    End Using
  End Sub

  <Fact>
  Public Sub OpenPath_AMissingPathShowsTheMessageTitledWithIt_AndAnEmptyAnswerDoesNothing()
    Dim l_sMissing As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Using l_oForm As HashForm = OpenWindow()
      Dim l_sStatus As String = l_oForm.StatusLabel.Text
      ' A missing path raises one message titled with that path. An empty answer raises none and
      ' changes neither the output nor the status.
      For Each l_sAnswer As String In {l_sMissing, String.Empty}
        Dim l_oMessages = Answer(AddressOf l_oForm.OpenPathMenuItem.PerformClick, TypeIn(l_sAnswer))
        Assert.Equal(If(l_sAnswer = String.Empty, {}, {l_sMissing & ": " & StringResolver.GetString(-1964308751)}), l_oMessages)
      Next
      Assert.Equal(String.Empty, l_oForm.MainTextBox.Text)
      Assert.Equal(l_sStatus, l_oForm.StatusLabel.Text)
    End Using
  End Sub

  <Fact>
  Public Sub Load_ReportsASavedTypeOutOfRange()
    ' Only indexes 0 to 5 exist, so 9 must be reported on load. It is reset in Finally because the
    ' settings are shared across tests.
    My.MySettings.Default.HashType = 9
    Try
      Using l_oForm As New HashForm()
        Dim l_oMessages = Answer(AddressOf l_oForm.Show)
        Assert.Contains(": " & StringResolver.GetString(-1964308532), Assert.Single(l_oMessages))
      End Using
    Finally
      My.MySettings.Default.HashType = 0
    End Try
  End Sub

End Class
