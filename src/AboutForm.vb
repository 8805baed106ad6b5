Imports System.IO
Imports System.Diagnostics

Public NotInheritable Class AboutForm

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Load"

    ''' <summary>
    ''' Handles the Load event of the AboutForm control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    ''' <remarks> Initialize Environment data. </remarks>
    Private Sub AboutForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any failure while filling the labels is ignored, so the designer texts stay on the form.
        Try
            ' An empty Title falls back to the assembly name with any extension removed.
            Dim appTitle As String = If(My.Application.Info.Title <> String.Empty, My.Application.Info.Title,
                                         Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName))
            Me.Text = String.Format("About {0}", appTitle)
            Me.ProductLabel.Text = My.Application.Info.ProductName
            Me.VersionLabel.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            Me.CopyrightLabel.Text = My.Application.Info.Copyright
            Me.Icon = My.Forms.HashForm.Icon
        Catch
        End Try
    End Sub

#End Region

#Region "Controls Events"

    ''' <summary>
    ''' Handles the Click event of the OkButton control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' OkButton is also the form's CancelButton, so Esc closes the dialog as well.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles the Click event of the btn_Details control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub btn_Details_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

#End Region

#Region "Link Label Events"
    ''' <summary>
    ''' Handles the Click event of the LogoPictureBox control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click
        ' The logo and the link label open the same page.
        Me.OpenGithub()
    End Sub

    Private Sub WebsiteLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Me.OpenGithub()
    End Sub

    ''' <summary>
    ''' Open Github Page.
    ''' </summary>
    Private Sub OpenGithub()
        Try
            ' Process.Start passes the address to the shell, which opens the default browser. A
            ' failure, such as having no handler, shows a message instead of throwing.
            Process.Start("https://github.com/brinorio/HashTool")
        Catch
            MsgBox("Couldn't browse that link.", MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region

End Class
