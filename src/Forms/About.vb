Namespace Forms
''' <summary>
''' Shows the about window. On load it puts the version into the heading label, it closes on Escape,
''' Enter or BrowserBack, and on closing it clears the shared Common.Forms.About reference. The two
''' links and the PayPal picture each pass a fixed address to the shell to open. If that throws,
''' they show the error together with the address instead of letting the exception escape.
''' </summary>
Public Class About

#Region "Form Events"
    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Display the software version.
        labVersion.Text = "Credit Carder v" & Application.ProductVersion.Substring(0, 4)
    End Sub
    Private Sub About_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        'If the user presses 'Escape', 'Enter' or 'BrowserBack' then close the form.
        If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.BrowserBack Then Me.Close()
    End Sub
    ''' <summary>
    ''' The shared reference is cleared on every close, whatever the reason, so Common.Forms no
    ''' longer holds this closed instance.
    ''' </summary>
    Private Sub About_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Set the public form variable to 'Nothing' to destroy the form and release the memory.
        Common.Forms.About = Nothing
    End Sub
#End Region

#Region "Control Events"
    Private Sub lnkWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        ' Process.Start with a URL hands it to the shell's default handler. Any failure, such as
        ' no browser being registered, is shown in a message with the link text as the address
        ' rather than thrown.
        Try
            'Open a browser pointing to the Author's site.
            System.Diagnostics.Process.Start("http://www.softwareauthor.example/")
        Catch ex As Exception
            'Catch any exceptions.
            MessageBox.Show("There was an error while trying to launch your browser." & ControlChars.NewLine & ControlChars.Tab & "Error: " & ex.Message & ControlChars.NewLine & ControlChars.Tab & "Address: " & lnkWebsite.Text, "Author's Website", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub lnkSoftware_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSoftware.LinkClicked
        Try
            'Open a browser pointing to the Author's site.
            System.Diagnostics.Process.Start("http://software.softwareauthor.example/")
        Catch ex As Exception
            'Catch any exceptions.
            MessageBox.Show("There was an error while trying to launch your browser." & ControlChars.NewLine & ControlChars.Tab & "Error: " & ex.Message & ControlChars.NewLine & ControlChars.Tab & "Address: " & lnkSoftware.Text, "Forum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The error message repeats the literal address because the picture has no link text to quote.
    ''' </summary>
    Private Sub picPayPal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPayPal.Click
        Try
            'Open a browser pointing to the Author's site.
            System.Diagnostics.Process.Start("http://www.softwareauthor.example/software/donation/")
        Catch ex As Exception
            'Catch any exceptions.
            MessageBox.Show("There was an error while trying to launch your browser." & ControlChars.NewLine & ControlChars.Tab & "Error: " & ex.Message & ControlChars.NewLine & ControlChars.Tab & "Address: " & "http://www.softwareauthor.example/software/donation/", "Author's Website", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

End Class
End Namespace
