Imports System.Reflection

''' <summary>
''' Opens the main window for a test, raises the events a user's clicks and drops raise, and
''' answers the modal dialogs and message boxes that the program opens, so none is left open
''' </summary>
Friend Module Dialogs

  ''' <summary>
  ''' Run an action, answering each modal form it opens. Message boxes are read and closed; other
  ''' dialogs go to the answer, or are closed when there is none.
  ''' </summary>
  ''' <param name="p_oAction">What the user does</param>
  ''' <param name="p_oAnswer">How the user answers a dialog</param>
  ''' <returns>Each message box as "title: text"</returns>
  Friend Function Answer(p_oAction As Action, Optional p_oAnswer As Action(Of Form) = Nothing) As List(Of String)
    Dim l_oMessages As New List(Of String)
    Dim l_oAnswered As New HashSet(Of Form)
    Dim l_oTimer As New Timer With {.Interval = 20}
    AddHandler l_oTimer.Tick,
      Sub()
        For Each l_oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
          If Not l_oForm.Modal OrElse Not l_oAnswered.Add(l_oForm) Then Continue For
          Dim l_oText As FieldInfo = l_oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
          If l_oText IsNot Nothing Then
            l_oMessages.Add(l_oForm.Text & ": " & CStr(l_oText.GetValue(l_oForm)))
            l_oForm.Close()
          ElseIf p_oAnswer IsNot Nothing Then
            p_oAnswer(l_oForm)
          Else
            l_oForm.Close()
          End If
        Next
      End Sub
    l_oTimer.Start()
    Try
      p_oAction()
    Finally
      l_oTimer.Dispose()
    End Try
    Return l_oMessages
  End Function

  ''' <summary>
  ''' Open the main window with known options: MD5, lowercase, new lines at the bottom, blank
  ''' lines ignored, the hash-only layout
  ''' </summary>
  Friend Function OpenWindow() As HashForm
    Dim l_oForm As New HashForm()
    Answer(AddressOf l_oForm.Show)
    l_oForm.HashTypeComboBox.SelectedIndex = 0
    l_oForm.UppercaseMenuItem.Checked = False
    l_oForm.AddTopMenuItem.Checked = False
    l_oForm.IgnoreBlankLinesMenuItem.Checked = True
    l_oForm.OutputFormatOneMenuItem.PerformClick()
    Return l_oForm
  End Function

  ''' <summary>
  ''' Raise a control's event through its protected On method, as a click or a drop does
  ''' </summary>
  Friend Sub Raise(p_oControl As Control, p_sMethod As String, p_oArgs As EventArgs)
    p_oControl.GetType().GetMethod(p_sMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {p_oArgs.GetType()}, Nothing).Invoke(p_oControl, {p_oArgs})
  End Sub

  ''' <summary>
  ''' Drop files on the window
  ''' </summary>
  Friend Sub Drop(p_oForm As HashForm, ParamArray p_saFiles As String())
    Raise(p_oForm, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, p_saFiles), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
  End Sub

  ''' <summary>
  ''' Answer the open-path box by typing the text and pressing OK
  ''' </summary>
  Friend Function TypeIn(p_sText As String) As Action(Of Form)
    Return Sub(p_oBox)
             p_oBox.Controls.OfType(Of TextBox)().Single().Text = p_sText
             p_oBox.AcceptButton.PerformClick()
           End Sub
  End Function

  ''' <summary>
  ''' Write a file in a new temporary folder
  ''' </summary>
  Friend Function TempFile(p_sName As String, p_sText As String) As String
    Dim l_sFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Directory.CreateDirectory(l_sFolder)
    Dim l_sPath As String = Path.Combine(l_sFolder, p_sName)
    File.WriteAllText(l_sPath, p_sText)
    Return l_sPath
  End Function

  ''' <summary>
  ''' The output box's lines
  ''' </summary>
  Friend Function OutputLines(p_oForm As HashForm) As String()
    Return p_oForm.MainTextBox.Text.Split({StringResolver.GetString(-1964308962)}, StringSplitOptions.None)
  End Function

End Module
