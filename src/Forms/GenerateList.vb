Imports CreditCarder.Types
Imports CreditCarder.Forms

Namespace Forms
''' <summary>
''' Builds and shows one hundred distinct card numbers for the issuer chosen on the main form, and
''' copies the whole list when Ctrl is held with S, C or A.
''' </summary>
Public Class GenerateList

#Region "Form Events"
    Private Sub GenerateList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CreditCard As CardDetails
        Dim intLoop As Integer
        Dim strIssuer As String
        ' Reads the selected issuer's display text from the main form's combo; Items.Item throws
        ' if nothing is selected, because SelectedIndex is then -1.
        strIssuer = Common.Forms.Main.cboGenerate_Issuer.Items.Item(Common.Forms.Main.cboGenerate_Issuer.SelectedIndex).ToString()
        Me.Text = "Generate List: " & strIssuer
        Dim strCardNumber As String
        Dim NumberList As New List(Of String)
        CreditCard = New CardDetails
        ' intLoop starts at 0 and rises only when a new number is kept, so the loop ends after
        ' exactly 100 distinct numbers. If the generator can yield fewer than 100 distinct values,
        ' the loop never ends.
        Do While intLoop <= 99
            ' The combo position itself is passed as the issuer identifier. It is set before each
            ' Generate, because Generate derives the issuer again from the digits it made.
            CreditCard.IssuerIdentifier = Common.Forms.Main.cboGenerate_Issuer.SelectedIndex
            CreditCard.Generate()
            strCardNumber = CreditCard.CreditCardNumber
            ' Repeats are dropped without counting, so the generator simply runs again.
            If NumberList.Contains(strCardNumber) = False Then
                txtNumbers.AppendText(strCardNumber & ControlChars.CrLf) : NumberList.Add(strCardNumber) : intLoop += 1
            End If
        Loop
        ' intLoop is always 100 here, so the footer reads "<issuer> numbers: 100" after a blank
        ' line.
        txtNumbers.AppendText(ControlChars.CrLf & strIssuer & " numbers: " & intLoop.ToString)
        Common.Gui.Status("Please wait, calculating numbers ... complete.")
        ' Enable the Generate List button.
        Common.Forms.Main.cmdGenerateList.Enabled = True
        Common.Forms.Main.cmdGenerateList.Refresh()
    End Sub
    Private Sub GenerateList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Set the public form variable to 'Nothing' to destroy the form and release the memory.
        Common.Forms.GenerateList = Nothing
    End Sub
#End Region

#Region "Control Events"
    Private Sub txtNumbers_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumbers.KeyUp
        Select Case e.KeyCode
            Case Keys.S, Keys.C, Keys.A
                ' Ensure the correct shortcut keys are pressed
                If e.Control = True Then
                    Try
                        ' The copied text includes the blank line and the count footer. The
                        ' clipboard can throw while another process holds it, and the Catch
                        ' reports that case.
                        Windows.Forms.Clipboard.SetText(txtNumbers.Text)
                        MessageBox.Show("The numbers have been copied to the clipboard.", "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Catch ex As Exception
                        MessageBox.Show("Error copying the numbers to the clipboard.", "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            Case Keys.Escape, Keys.BrowserBack
                Me.Close()
        End Select
    End Sub
#End Region

End Class
End Namespace
