<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job, through the main form as the program opens it.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so every test gets a fresh main
    ''' form; test parallelization is turned off for the assembly so that no two tests use the
    ''' shared Common.Forms slots at the same time.
    ''' </summary>
    Private ReadOnly Main As New Main()

    Public Sub New()
        ' Show raises Load, which puts this form into Common.Forms.Main. Gui.Status then writes to
        ' this form's tssGeneral, which is the label the tests read.
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, so the next test's form replaces this one.
        Main.Dispose()
    End Sub

    ''' <summary>
    ''' The placeholder pictures are blank, each in its own colour at alpha 0.
    ''' </summary>
    Private Shared Function SamePicture(ByVal shown As Image, ByVal expected As Bitmap) As Boolean
        ' Only the top-left pixel is compared, because each placeholder is a single colour. The
        ' CType fails with an exception if the shown image is not a Bitmap.
        Return CType(shown, Bitmap).GetPixel(0, 0) = expected.GetPixel(0, 0)
    End Function

    ''' <summary>
    ''' Clicks the button, which opens a dialog, and closes that dialog once it is shown.
    ''' </summary>
    Private Shared Sub ClickAndClose(ByVal click As Action, ByVal dialog As Func(Of Form), ByVal whenShown As Action(Of Form))
        ' The Tick handler can only run while click() is pumping messages, as a modal ShowDialog
        ' does. Once click returns, the Using block disposes the timer.
        Using timer As New Timer()
            ' The timer polls every 50 ms. An early tick can find the slot empty or the form not
            ' yet visible, so it waits for the next tick.
            timer.Interval = 50
            AddHandler timer.Tick, Sub()
                                       Dim shown As Form = dialog()
                                       If shown IsNot Nothing AndAlso shown.Visible Then
                                           ' Stopping the timer first keeps any later tick from
                                           ' running whenShown or Close a second time.
                                           timer.Stop()
                                           whenShown(shown)
                                           ' Closing the dialog ends its modal loop, which lets
                                           ' click() return.
                                           shown.Close()
                                       End If
                                   End Sub
            timer.Start()
            ' This must come after Start, because click() blocks until the dialog closes.
            click()
        End Using
    End Sub

    ''' <summary>
    ''' Lets the control handle a key's release as it would one from the keyboard; SendKeys reaches
    ''' no window under Xvfb, so the message is handed to the control directly.
    ''' </summary>
    Private Shared Sub KeyUpOn(ByVal control As Control, ByVal key As Keys)
        ' This is the Win32 key-up message number.
        Const WM_KEYUP As Integer = &H101
        ' ProcessKeyMessage is not public, so it is reached through reflection. It hands the
        ' message to the control's own key handling.
        Dim process As Reflection.MethodInfo = GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' The Keys value goes in wParam as the virtual-key code. Reading control.Handle creates
        ' the handle if it does not exist yet.
        process.Invoke(control, {Message.Create(control.Handle, WM_KEYUP, New IntPtr(key), IntPtr.Zero)})
    End Sub

    <Fact>
    Public Sub TestShowsIndustryIssuerAndValidity()
        ' The Luhn sum for this number is 30: the doubled 4 gives 8, seven doubled 1s give 14, and
        ' eight plain 1s give 8. Since 30 is a multiple of ten, it passes. The spaces are expected
        ' to be stripped.
        Main.txtTest_Number.Text = "4111 1111 1111 1111"
        Main.cmdTest_Check.PerformClick()
        Assert.Equal("Banking and financial", Main.labTest_Industry.Text)
        Assert.Equal("VISA", Main.labTest_Issuer.Text)
        Assert.Equal("Yes", Main.labTest_Valid.Text)
        Assert.Equal("The entered credit card number appears to be valid.", Main.tssGeneral.Text)
        Assert.True(SamePicture(Main.picIsValid.Image, Global.CreditCarder.My.Resources.check))

        ' Changing the last digit to 2 raises the Luhn sum to 31, so the check fails.
        Main.txtTest_Number.Text = "4111 1111 1111 1112"
        Main.cmdTest_Check.PerformClick()
        Assert.Equal("No", Main.labTest_Valid.Text)
        Assert.Equal("The entered credit card number does not appear to be valid.", Main.tssGeneral.Text)
        Assert.True(SamePicture(Main.picIsValid.Image, Global.CreditCarder.My.Resources.delete))

        ' This number has only 9 digits, below the minimum of 13. The test expects the issuer
        ' label to still show the previous check's VISA.
        Main.txtTest_Number.Text = "5500 00000"
        Main.cmdTest_Check.PerformClick()
        Assert.Equal("The entered credit card number is too short.", Main.tssGeneral.Text)
        Assert.Equal("VISA", Main.labTest_Issuer.Text)
        Assert.Equal("No", Main.labTest_Valid.Text)
    End Sub

    <Fact>
    Public Sub GenerateWithImmediateTestKeepsThePassesStatus()
        ' The enum value is used as the list index, so the combo's items must be in the same order
        ' as the IssuerIdentifier numbering.
        Main.cboGenerate_Issuer.SelectedIndex = IssuerIdentifier.MasterCard
        Main.chkGenerate_ImmediatelyTest.Checked = True
        Main.cmdGenerate_Generate.PerformClick()
        Assert.StartsWith("51", Main.txtGenerate_Number.Text)
        Assert.Equal(Main.txtGenerate_Number.Text, Main.txtTest_Number.Text)
        Assert.Equal("MasterCard", Main.labTest_Issuer.Text)
        Assert.Equal("Yes", Main.labTest_Valid.Text)
        ' With the immediate test turned on, the status must still show the pass count rather than
        ' the validity message.
        Assert.Equal("It took 1 pass(es) to generate this CC number.", Main.tssGeneral.Text)
    End Sub

    ''' <summary>
    ''' A VISA list drifted to another issuer in about one list of three, so several are made.
    ''' </summary>
    <Fact>
    Public Sub ListHoldsOneHundredDistinctNumbersOfTheChosenIssuer()
        ' If one list in three goes wrong, eight clean lists in a row happen by chance only about
        ' 4% of the time, since (2/3)^8 ≈ 0.039.
        For list As Integer = 1 To 8
            Dim lines As String() = Nothing
            ' The lines are read while the list dialog is still open, before ClickAndClose closes
            ' it.
            ClickAndClose(AddressOf Main.cmdGenerateList.PerformClick, Function() CreditCarder.Common.Forms.GenerateList,
                          Sub(shown) lines = CType(shown, GenerateList).txtNumbers.Lines)
            ' The first 100 lines hold the numbers, followed by a blank line and a count line.
            Dim numbers As String() = lines.Take(100).ToArray()
            Assert.Equal(100, numbers.Distinct().Count())
            ' No issuer is chosen in this test, so the fresh form's selection applies, and the
            ' count line names that selection as VISA.
            Assert.All(numbers, Sub(number) Assert.True(number.StartsWith("4") AndAlso New CardDetails(number).IsValid()))
            Assert.Equal({"", "VISA numbers: 100"}, lines.Skip(100))
            Assert.Equal("Please wait, calculating numbers ... complete.", Main.tssGeneral.Text)
            ' Once the dialog closes, the button must be enabled again and the status must end
            ' with "complete.".
            Assert.True(Main.cmdGenerateList.Enabled)
            Assert.Null(CreditCarder.Common.Forms.GenerateList)
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndClosesOnEscapeFromALink()
        Dim version As String = Nothing
        Dim closedByEscape As Boolean
        ' The About dialog opens from a status-strip item rather than a button.
        ClickAndClose(AddressOf Main.tssAbout.PerformClick, Function() CreditCarder.Common.Forms.About,
                      Sub(shown)
                          version = CType(shown, About).labVersion.Text
                          ' The Escape key is sent to the link label, not the form, so closing
                          ' must also work when a child control handles the key-up.
                          KeyUpOn(CType(shown, About).lnkWebsite, Keys.Escape)
                          ' This is read inside whenShown. If Escape has already closed the form,
                          ' its FormClosing handler will have cleared the slot.
                          closedByEscape = CreditCarder.Common.Forms.About Is Nothing
                      End Sub)
        Assert.Equal("Credit Carder v" & Application.ProductVersion.Substring(0, 4), version)
        Assert.True(closedByEscape)
        Assert.Null(CreditCarder.Common.Forms.About)
    End Sub
End Class
