Imports System.IO

''' <summary>
''' Main form
''' </summary>
Public NotInheritable Class HashForm

#Region "Form events"

  ''' <summary>
  ''' Load the form
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub HashForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' Any failure during loading is reported, and the form still opens with whatever state was
    ' reached.
    Try

      ' Get version to show in the form title
      Dim l_sVersion As String = My.Application.Info.Version.Major & StringResolver.GetString(-1964309338) & My.Application.Info.Version.Minor

      ' Set form title
      Me.Text = StringResolver.GetString(-1964309330) & l_sVersion

      ' Allow drag and drop
      Me.AllowDrop = True

      ' Setup some tooltips
      Me.ToolTipHelper.SetToolTip(Me.LogoPictureBox, StringResolver.GetString(-1964308641))
      Me.ToolTipHelper.SetToolTip(Me.OpenButton, StringResolver.GetString(-1964308658))

      ' Load settings from config file
      Dim l_iHashType As Integer = 0
      Dim l_bAddTop As Boolean = False
      Dim l_bUppercase As Boolean = False
      Dim l_iOutputType As Integer = 0
      ' If reading any setting fails, it and the later ones keep the defaults above. Those
      ' defaults still overwrite the designer state, so Uppercase ends up unchecked even though
      ' the designer checks it.
      Try
        l_iHashType = My.Settings.HashType
        l_bAddTop = My.Settings.AddTop
        l_bUppercase = My.Settings.Uppercase
        l_iOutputType = My.Settings.OutputType
        Me.IgnoreBlankLinesMenuItem.Checked = My.Settings.IgnoreBlankLines
      Catch
      End Try

      ' Add combo items
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308712))
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308734))
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308682))
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308700))
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308694))
      Me.HashTypeComboBox.Items.Add(StringResolver.GetString(-1964308520))
      ' The stored index must fall within the six items added above. An out-of-range value throws
      ' here, and the outer Catch then skips the remaining UI setup and the command-line files.
      Me.HashTypeComboBox.SelectedIndex = l_iHashType

      ' Set UI state
      Me.AddTopMenuItem.Checked = l_bAddTop
      Me.UppercaseMenuItem.Checked = l_bUppercase
      ' Values other than 0 to 2 leave all three layouts unchecked, and ProcessFile then falls
      ' back to the hash-only line.
      Select Case l_iOutputType
        Case 0
          Me.OutputFormatOneMenuItem.Checked = True
        Case 1
          Me.OutputFormatTwoMenuItem.Checked = True
        Case 2
          Me.OutputFormatThreeMenuItem.Checked = True
      End Select

      ' Check cmd line parameters for files to process
      Me.LoadCommandLineFiles()

    Catch ex As Exception
      MsgBox(StringResolver.GetString(-1964308532) & ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Unload form
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub HashForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    ' Errors are swallowed so a settings failure never blocks closing.
    Try

      ' Save settings
      My.Settings.HashType = Me.HashTypeComboBox.SelectedIndex
      My.Settings.Uppercase = Me.UppercaseMenuItem.Checked
      My.Settings.AddTop = Me.AddTopMenuItem.Checked
      My.Settings.IgnoreBlankLines = Me.IgnoreBlankLinesMenuItem.Checked
      ' Only one of these should be checked. If none is, OutputType keeps its previous value.
      If Me.OutputFormatOneMenuItem.Checked Then My.Settings.OutputType = 0
      If Me.OutputFormatTwoMenuItem.Checked Then My.Settings.OutputType = 1
      If Me.OutputFormatThreeMenuItem.Checked Then My.Settings.OutputType = 2

    Catch
    End Try

  End Sub

  ''' <summary>
  ''' Resize form
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub HashForm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    ' Nothing here :-)
  End Sub

  ''' <summary>
  ''' Files dragged over the form
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub HashForm_DragEnter(sender As Object, e As DragEventArgs) Handles MyBase.DragEnter

    ' Only file drops are accepted; other dragged data shows the no-drop cursor.
    If e.Data.GetDataPresent(DataFormats.FileDrop) Then
      e.Effect = DragDropEffects.Copy
    Else
      e.Effect = DragDropEffects.None
    End If

  End Sub

  ''' <summary>
  ''' Files dropped on the form
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub HashForm_DragDrop(sender As Object, e As DragEventArgs) Handles MyBase.DragDrop

    If e.Data.GetDataPresent(DataFormats.FileDrop) Then

      Dim l_saFiles As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())

      ' Process each dropped file
      For Each l_sFile As String In l_saFiles
        ' File.Exists is false for folders and missing paths, so dropped directories are skipped
        ' silently.
        If File.Exists(l_sFile) Then Me.ProcessFile(l_sFile)
      Next

      ' The status text is set once, after every dropped file has been processed.
      Me.StatusLabel.Text = StringResolver.GetString(-1964308556)

    End If

  End Sub

#End Region

#Region "Control events"

  ''' <summary>
  ''' Open button clicked
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
    Me.OpenFiles()
  End Sub

  ''' <summary>
  ''' Open files menu item clicked
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OpenFilesMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFilesMenuItem.Click
    Me.OpenFiles()
  End Sub

  ''' <summary>
  ''' Exit menu item clicked
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub ExitMenuItem_Click(sender As Object, e As EventArgs) Handles ExitMenuItem.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' First output format selected
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OutputFormatOneMenuItem_Click(sender As Object, e As EventArgs) Handles OutputFormatOneMenuItem.Click
    ' The three format items act as a radio group. Each handler sets all three so exactly one
    ' stays checked, which FormClosing and ProcessFile rely on.
    Me.OutputFormatOneMenuItem.Checked = True
    Me.OutputFormatTwoMenuItem.Checked = False
    Me.OutputFormatThreeMenuItem.Checked = False
  End Sub

  ''' <summary>
  ''' Second output format selected
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OutputFormatTwoMenuItem_Click(sender As Object, e As EventArgs) Handles OutputFormatTwoMenuItem.Click
    Me.OutputFormatOneMenuItem.Checked = False
    Me.OutputFormatTwoMenuItem.Checked = True
    Me.OutputFormatThreeMenuItem.Checked = False
  End Sub

  ''' <summary>
  ''' Third output format selected
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OutputFormatThreeMenuItem_Click(sender As Object, e As EventArgs) Handles OutputFormatThreeMenuItem.Click
    Me.OutputFormatOneMenuItem.Checked = False
    Me.OutputFormatTwoMenuItem.Checked = False
    Me.OutputFormatThreeMenuItem.Checked = True
  End Sub

  ''' <summary>
  ''' Open a file by typing its path
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub OpenPathMenuItem_Click(sender As Object, e As EventArgs) Handles OpenPathMenuItem.Click

    Try

      ' Ask for the file path
      Dim l_sPath As String = InputBox(StringResolver.GetString(-1964308932), StringResolver.GetString(-1964308800), String.Empty)

      ' InputBox returns an empty string when cancelled, so a cancel does nothing.
      If l_sPath <> String.Empty Then
        If File.Exists(l_sPath) Then
          Me.ProcessFile(l_sPath)
          Me.StatusLabel.Text = StringResolver.GetString(-1964308556)
        Else
          ' The typed path is shown as the message box title.
          MsgBox(StringResolver.GetString(-1964308751), MsgBoxStyle.OkOnly, l_sPath)
        End If
      End If

    Catch
      MsgBox(StringResolver.GetString(-1964308753))
    End Try

  End Sub

  ''' <summary>
  ''' Save the output to a file
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click

    Try

      ' Setup the dialog
      Me.SaveDialog.Filter = StringResolver.GetString(-1964308856)
      ' FilterIndex is 1-based, so this selects the first filter entry.
      Me.SaveDialog.FilterIndex = 1
      Me.SaveDialog.RestoreDirectory = True
      Me.SaveDialog.OverwritePrompt = True

      If Me.SaveDialog.ShowDialog() = DialogResult.OK Then
        ' StreamWriter overwrites an existing file and writes UTF-8 by default.
        Using l_oWriter As New StreamWriter(Me.SaveDialog.FileName)
          l_oWriter.Write(Me.MainTextBox.Text)
          l_oWriter.Close()
        End Using
      End If

    Catch ex As Exception
      MsgBox(StringResolver.GetString(-1964310158) & ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Copy the output to the clipboard
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub CopyTextButton_Click(sender As Object, e As EventArgs) Handles CopyTextButton.Click
    Me.MainTextBox.SelectAll()
    Me.MainTextBox.Copy()
  End Sub

  ''' <summary>
  ''' Show the about box
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub AboutMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMenuItem.Click
    My.Forms.AboutForm.ShowDialog()
  End Sub

  ''' <summary>
  ''' Select the result when clicked
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub ResultTextBox_Click(sender As Object, e As EventArgs) Handles ResultTextBox.Click
    Me.ResultTextBox.SelectAll()
  End Sub

  ''' <summary>
  ''' Copy the result to the clipboard
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub CopyResultButton_Click(sender As Object, e As EventArgs) Handles CopyResultButton.Click
    Me.ResultTextBox.SelectAll()
    Me.ResultTextBox.Copy()
  End Sub

  ''' <summary>
  ''' Clear the output
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
    Me.MainTextBox.Clear()
  End Sub

  ''' <summary>
  ''' Logo clicked, show the about box
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click
    My.Forms.AboutForm.ShowDialog()
  End Sub

  ''' <summary>
  ''' Hash each line of the input text
  ''' </summary>
  ''' <param name="sender">Event sender</param>
  ''' <param name="e">Event arguments</param>
  Private Sub ConvertButton_Click(sender As Object, e As EventArgs) Handles ConvertButton.Click

    Try

      ' Split the input into lines
      Dim l_saLines As String() = Me.InputTextBox.Text.Split(New Char() {CChar(Environment.NewLine)})

      For Each l_sLine As String In l_saLines

        l_sLine = l_sLine.Replace(StringResolver.GetString(-1964310252), String.Empty).Replace(StringResolver.GetString(-1964310244), String.Empty)

        ' Skip blank lines if requested
        If Not (l_sLine = String.Empty And Me.IgnoreBlankLinesMenuItem.Checked) Then

          ' The combo index is passed on as is, so the order of the items added in Load, the saved
          ' HashType and this argument must stay in step.
          Dim l_sHash As String = HashHelper.ComputeTextHash(l_sLine, Me.HashTypeComboBox.SelectedIndex)

          If Me.UppercaseMenuItem.Checked Then
            l_sHash = l_sHash.ToUpper()
          Else
            l_sHash = l_sHash.ToLower()
          End If

          ' A separator goes before each appended hash unless the box is empty, so the first hash
          ' in an empty box has none.
          If Me.MainTextBox.TextLength > 0 Then
            Me.MainTextBox.AppendText(StringResolver.GetString(-1964308962))
          End If
          Me.MainTextBox.AppendText(l_sHash)

        End If

      Next

    Catch
      MsgBox(StringResolver.GetString(-1964310268))
    End Try

  End Sub

#End Region

#Region "Methods"

  ''' <summary>
  ''' Check cmd line parameters for files to process
  ''' </summary>
  Public Sub LoadCommandLineFiles()

    Try

      ' Get cmd line params
      Dim l_saArgs As String() = Environment.GetCommandLineArgs()

      ' If more than one param...
      If l_saArgs.Length > 1 Then

        ' ...then loop through them
        For l_iArg As Integer = 1 To l_saArgs.Length - 1
          Dim l_sParam As String = l_saArgs(l_iArg)

          ' Strip unwanted characters off the file path
          l_sParam = Replace(l_sParam, StringResolver.GetString(-1964308505), String.Empty)

          ' If valid file path then process
          If File.Exists(l_sParam) Then Me.ProcessFile(l_sParam)

        Next

      End If

    Catch
      ' One failing argument ends the loop, and the remaining arguments are not processed.
      MsgBox(StringResolver.GetString(-1964308497))
    End Try

  End Sub

  ''' <summary>
  ''' Let the user pick files to process
  ''' </summary>
  Private Sub OpenFiles()

    Try

      ' Setup the dialog
      Me.OpenDialog.FileName = String.Empty
      Me.OpenDialog.CheckFileExists = True
      Me.OpenDialog.CheckPathExists = True
      Me.OpenDialog.Multiselect = True
      ' The dialog result is not checked. FileName was cleared above, so a cancel yields no
      ' FileNames and nothing is reprocessed.
      Me.OpenDialog.ShowDialog()

      ' Process each selected file
      For Each l_sFile As String In Me.OpenDialog.FileNames
        If l_sFile <> String.Empty Then Me.ProcessFile(l_sFile)
      Next

      Me.StatusLabel.Text = StringResolver.GetString(-1964308556)

    Catch
      MsgBox(StringResolver.GetString(-1964308572))
    End Try

  End Sub

  ''' <summary>
  ''' Hash a file and add the result to the output
  ''' </summary>
  ''' <param name="p_sFile">File path</param>
  Private Sub ProcessFile(p_sFile As String)

    Try

      Dim l_sHash As String = String.Empty

      Me.StatusLabel.Text = StringResolver.GetString(-1964308904) & p_sFile
      ' Refresh repaints the status text before the synchronous hash call blocks the UI thread for
      ' the length of the file.
      Me.Refresh()

      ' Calculate the hash
      l_sHash = HashHelper.ComputeFileHash(Me.HashTypeComboBox.SelectedIndex, p_sFile, 0)
      ' One particular result from ComputeFileHash is swapped for display text. The case setting
      ' below then applies to that text too.
      If l_sHash = StringResolver.GetString(-1964309369) Then
        l_sHash = StringResolver.GetString(-1964308917)
      End If

      If Me.UppercaseMenuItem.Checked Then
        l_sHash = l_sHash.ToUpper()
      Else
        l_sHash = l_sHash.ToLower()
      End If

      ' Build the output line
      Dim l_sLine As String
      ' With neither format two nor three checked, the line holds the hash alone.
      If Me.OutputFormatTwoMenuItem.Checked Then
        l_sLine = l_sHash & StringResolver.GetString(-1964308882) & p_sFile
      ElseIf Me.OutputFormatThreeMenuItem.Checked Then
        l_sLine = l_sHash & StringResolver.GetString(-1964308970) & p_sFile
      Else
        l_sLine = l_sHash
      End If

      ' Add the line at the top or the bottom
      Dim l_iPos As Integer
      If Me.AddTopMenuItem.Checked Then
        Me.MainTextBox.SelectionStart = 0
        l_iPos = 0
        ' A separator follows the new top line only when the box already holds more than 2
        ' characters. With 0 to 2 characters the line is inserted without one.
        If Me.MainTextBox.Text.Length > 2 Then
          Me.MainTextBox.SelectedText = l_sLine & StringResolver.GetString(-1964308962)
        Else
          Me.MainTextBox.SelectedText = l_sLine
        End If
      Else
        l_iPos = Me.MainTextBox.Text.Length
        Me.MainTextBox.SelectionStart = l_iPos
        If Me.MainTextBox.SelectionStart > 0 Then
          Me.MainTextBox.SelectedText = StringResolver.GetString(-1964308962)
        End If
        Me.MainTextBox.SelectedText = l_sLine
        ' The caret goes three characters past the old text length. For example, with 40
        ' characters already present it is set to 43. A SelectionStart past the end is clamped to
        ' the text length.
        l_iPos = l_iPos + 3
      End If

      Me.MainTextBox.SelectionStart = l_iPos
      Me.MainTextBox.ScrollToCaret()
      Me.MainTextBox.Refresh()

      ' The result box always shows only the most recent file's hash.
      Me.ResultTextBox.Text = l_sHash

    Catch
      ' Errors are caught per file, so callers looping over several files go on with the next one
      ' after the message.
      MsgBox(StringResolver.GetString(-1964308985) & p_sFile)
    End Try

  End Sub

#End Region

End Class
