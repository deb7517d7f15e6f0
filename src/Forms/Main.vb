Option Explicit On
Option Strict On

Imports CreditCarder.Common
Imports CreditCarder.Enumerations
Imports CreditCarder.Utility
Imports CreditCarder.Types

Namespace Forms
Public Class Main

   ''' <summary>
   ''' True only after Main_Load has finished and outside an automatic test run; cmdTest_Check_Click
   ''' posts its validation message to the status bar only while this is True.
   ''' </summary>
   Dim UserFired As Boolean

   Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
      CreditCarder.Common.Forms.Main = Me       ' Apply ourself to the Forms common
      Me.Text = "Credit Carder v" & Application.ProductVersion.Substring(0, 4) & " by Alex Sample - www.samplesoft.example"

      ' Load the IssuerIdentifier in to the possible generation 
      cboGenerate_Issuer.Items.Add("American Express")
      cboGenerate_Issuer.Items.Add("Diner's Club / Carte Blanche")
      cboGenerate_Issuer.Items.Add("Discover")
      cboGenerate_Issuer.Items.Add("JCB")
      cboGenerate_Issuer.Items.Add("Maestro")
      cboGenerate_Issuer.Items.Add("MasterCard")
      cboGenerate_Issuer.Items.Add("Solo")
      cboGenerate_Issuer.Items.Add("Switch")
      cboGenerate_Issuer.Items.Add("VISA")
      cboGenerate_Issuer.Items.Add("VISA Electron")

      ' Set a default one
      cboGenerate_Issuer.SelectedIndex = 8

      ' The flag is set only after the form is fully loaded, so status messages start from here.
      UserFired = True
   End Sub

   ''' <summary>
   ''' Escape in either number box closes the whole form.
   ''' </summary>
   Private Sub txtTest_Number_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTest_Number.KeyUp
      If e.KeyCode = Keys.Escape Then Me.Close()
   End Sub

   Private Sub txtGenerate_Number_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtGenerate_Number.KeyUp
      If e.KeyCode = Keys.Escape Then Me.Close()
   End Sub

   Private Sub cmdTest_Check_Click(sender As System.Object, e As System.EventArgs) Handles cmdTest_Check.Click
      Dim ValidationMessage As String = "Unknown error!?"

      ' Length counts every character, spaces included, so any input of 10 characters or fewer is
      ' rejected here. This early exit leaves the industry, issuer and valid labels showing the
      ' previous result, and it posts its status whatever UserFired holds.
      If txtTest_Number.Text.Length <= 10 Then
         picIsValid.Image = Global.CreditCarder.My.Resources.Resources.delete
         CreditCarder.Common.Gui.Status("The entered credit card number is too short.")
         Exit Sub               ' Exit the sub.. nothing more we can do
      End If

      ' Process the entered credit card number and calculate the data
      Dim CardDetails As New CardDetails(txtTest_Number.Text)

      ' Populate the related fields
      labTest_Industry.Text = ResolveMII(CardDetails.MajorIndustryIdentifier)
      labTest_Issuer.Text = ResolveII(CardDetails.IssuerIdentifier)

      ' Does the check digit sum verify? (Luhn Algorithm)
      Select Case CardDetails.IsValid()
         Case False           ' No, the combination of the credit card's numbers do not total mod 10
            labTest_Valid.Text = "No"
            picIsValid.Image = My.Resources.delete
            ValidationMessage = "The entered credit card number does not appear to be valid."
         Case True            ' Yes, the combination of credit card's numbers total mod 10
            labTest_Valid.Text = "Yes"
            picIsValid.Image = My.Resources.check
            ValidationMessage = "The entered credit card number appears to be valid."
      End Select

      ' When the test is triggered by generation, the message is withheld so the "passes" status
      ' from generation stays visible.
      If UserFired = True Then Gui.Status(ValidationMessage)
   End Sub

   Private Sub cmdGenerate_Generate_Click(sender As System.Object, e As System.EventArgs) Handles cmdGenerate_Generate.Click
      Dim CardDetails As New CardDetails()
      Dim Pass As Integer = 1

      ' Apply who should generate the credit card number
      CardDetails.IssuerIdentifier = CType(cboGenerate_Issuer.SelectedIndex, IssuerIdentifier)

      ' Start the generation of the card number
      Pass = CardDetails.Generate()

      ' Display the generated card number in the output textbox
      txtGenerate_Number.Text = CardDetails.CreditCardNumber
      CreditCarder.Common.Gui.Status("It took " & Pass.ToString & " pass(es) to generate this CC number.")

      ' Immediately test the generated number? (This will output a message to the user
      ' so we do NOT want this being triggered by the user).
      If chkGenerate_ImmediatelyTest.Checked = True Then
         ' PerformClick runs the test handler synchronously, so the flag is cleared only for that
         ' one run and restored straight after.
         UserFired = False
         txtTest_Number.Text = CardDetails.CreditCardNumber
         cmdTest_Check.PerformClick()
         UserFired = True
      End If
   End Sub

   Private Sub cmdGenerateList_Click(sender As System.Object, e As System.EventArgs) Handles cmdGenerateList.Click
      ' We're busy calculating
      cmdGenerateList.Enabled = False
      ' Refresh repaints the disabled button at once, before the modal dialog opens.
      cmdGenerateList.Refresh()
      CreditCarder.Common.Gui.Status("Please wait, calculating numbers ...")

      ' Open the next form for specifying how many numbers ...
      CreditCarder.Common.Forms.GenerateList = New GenerateList()
      ' ShowDialog blocks until GenerateList closes, with this form as its owner.
      CreditCarder.Common.Forms.GenerateList.ShowDialog(Me) ' Pass the parent too

   End Sub

   Private Sub tssAbout_Click(sender As System.Object, e As System.EventArgs) Handles tssAbout.Click
      ' Load and display the about form & screen
      CreditCarder.Common.Forms.About = New About()
      ' The About form is shown modally with this form as owner, and the shared reference is
      ' replaced on every click.
      CreditCarder.Common.Forms.About.ShowDialog(Me)
   End Sub

   Private Sub stbStatus_DoubleClick(sender As System.Object, e As System.EventArgs) Handles stbStatus.DoubleClick
      ' The full status text is shown in a dialog, where it can be read even when the status label
      ' is too narrow to show all of it.
      MessageBox.Show(tssGeneral.Text, "Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
   End Sub
End Class
End Namespace
