''' <summary>
''' About dialog: Show fills labels from assembly info, makes each link label's whole text a link,
''' then opens modally; clicking a link passes its text to the shell.
''' </summary>
Public Class frmAbout

  ''' <summary>
  ''' Shadows Form.Show, so callers block until the dialog closes.
  ''' </summary>
  Public Overloads Sub Show()
    lblExefile.Text = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
    lblVersion.Text = My.Application.Info.Version.ToString
    lblAppTitle.Text = My.Application.Info.Title

    ' Add mail and web page links
    lnklblEmail.Links.Add(0, lnklblEmail.Text.Length, lnklblEmail.Text)
    ' Each link spans the label's full text and carries that text as LinkData, which the click
    ' handlers read back.
    lnklblWeb.Links.Add(0, lnklblWeb.Text.Length, lnklblWeb.Text)

    txtCopyright.Text = "All rights reserved"

    ShowDialog()

  End Sub

  Private Sub lnklblWeb_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblWeb.LinkClicked
    lnklblWeb.Links(lnklblWeb.Links.IndexOf(e.Link)).Visited = True

    Dim s As String = e.Link.LinkData
    ' Only text starting with "www" is launched; any other text is just shown in a message box.
    If Nothing <> s And s.StartsWith("www") Then
      Process.Start(s)
    Else
      MessageBox.Show("Item clicked: " + s)
    End If

  End Sub

  Private Sub lnklblEmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblEmail.LinkClicked
    lnklblEmail.Links(lnklblEmail.Links.IndexOf(e.Link)).Visited = True

    Dim s As String = e.Link.LinkData
    ' An index above zero needs an "@" after at least one character, so "@x" falls through to the
    ' message box.
    If Nothing <> s And s.IndexOf("@") > 0 Then
      Process.Start("mailto: " + s)
    Else
      MessageBox.Show("Item clicked: " + s)
    End If

  End Sub

  Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.Escape
        Me.Close()
    End Select
  End Sub

  Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub
End Class
