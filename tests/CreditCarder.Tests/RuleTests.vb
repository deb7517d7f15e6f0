''' <summary>
''' The rules the jobs rest on: reading the issuer and industry from the digits, the checksum, and
''' generating numbers.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Each number is read after a VISA number, so an issuer left over from it shows.
    ''' </summary>
    <Theory>
    <InlineData("4175001234567893", IssuerIdentifier.VISAElectron)>
    <InlineData("4903123456789012", IssuerIdentifier.Switch)>
    <InlineData("4936123456789012", IssuerIdentifier.Switch)>
    <InlineData("5641821234567890", IssuerIdentifier.Switch)>
    <InlineData("6011123456789012", IssuerIdentifier.Discover)>
    <InlineData("6333123456789012", IssuerIdentifier.Switch)>
    <InlineData("6759123456789012", IssuerIdentifier.Switch)>
    <InlineData("6767123456789012", IssuerIdentifier.Solo)>
    <InlineData("6300123456789012", IssuerIdentifier.Solo)>
    <InlineData("5020123456789012", IssuerIdentifier.Maestro)>
    <InlineData("3528123456789012", IssuerIdentifier.JCB)>
    <InlineData("5112345678901234", IssuerIdentifier.MasterCard)>
    <InlineData("5512345678901234", IssuerIdentifier.MasterCard)>
    <InlineData("6500123456789012", IssuerIdentifier.Maestro)>
    <InlineData("4012345678901234", IssuerIdentifier.VISA)>
    <InlineData("5612345678901234", IssuerIdentifier.Unknown)>
    <InlineData("633110123456789012", IssuerIdentifier.Switch)>
    <InlineData("4903123456789012345", IssuerIdentifier.Switch)>
    <InlineData("6300123456789012345", IssuerIdentifier.Solo)>
    <InlineData("4012345678901234567", IssuerIdentifier.Unknown)>
    <InlineData("341234567890123", IssuerIdentifier.AmericanExpress)>
    <InlineData("371234567890123", IssuerIdentifier.AmericanExpress)>
    <InlineData("351234567890123", IssuerIdentifier.Unknown)>
    <InlineData("30412345678901", IssuerIdentifier.DinersClubCarteBlanche)>
    <InlineData("36123456789012", IssuerIdentifier.DinersClubCarteBlanche)>
    <InlineData("38123456789012", IssuerIdentifier.DinersClubCarteBlanche)>
    <InlineData("30512345678901", IssuerIdentifier.Unknown)>
    <InlineData("4123456789012", IssuerIdentifier.VISA)>
    <InlineData("5123456789012", IssuerIdentifier.Unknown)>
    <InlineData("41234567890123456", IssuerIdentifier.Unknown)>
    Public Sub IssuerFollowsLengthAndPrefixOrder(ByVal number As String, ByVal expected As Integer)
        Dim card As New CardDetails("4111111111111111")
        ' Assigning a number is expected to read the issuer again. Order matters here: 4903… must
        ' give Switch and 4175… must give VISAElectron before the bare "4" rule can match. VISA
        ' only matches at 13 or 16 digits: 4123456789012 is VISA, but the 17- and 19-digit numbers
        ' starting with 4 are Unknown.
        card.CreditCardNumber = number
        Assert.Equal(expected, CInt(card.IssuerIdentifier))
    End Sub

    <Fact>
    Public Sub IndustryIsTheLeadingDigitAndUnknownWhenEmpty()
        ' Each case is a 15-digit number whose first digit d is followed by zeros, and its
        ' industry value must equal d.
        For digit As Integer = 0 To 9
            Assert.Equal(digit, CInt(New CardDetails(digit & "00000000000000").MajorIndustryIdentifier))
        Next
        Dim card As New CardDetails("4111111111111111")
        ' With every character stripped, the number becomes empty. The industry is then expected
        ' to be Unknown, not the value for a leading 0.
        card.CreditCardNumber = "no digits"
        Assert.Equal("", card.CreditCardNumber)
        Assert.Equal(MajorIndustryIdentifier.Unknown, card.MajorIndustryIdentifier)
    End Sub

    <Fact>
    Public Sub NumberKeepsDigitsOnly()
        ' Leading and trailing spaces, hyphens and dots are all expected to be dropped.
        Assert.Equal("4111111111111111", New CardDetails(" 4111-1111 1111.1111 ").CreditCardNumber)
    End Sub

    ''' <summary>
    ''' Runs of zeros pass the checksum at any length, so only the length bounds can fail them.
    ''' </summary>
    <Fact>
    Public Sub ValidityNeedsThirteenToNineteenDigitsAndTheChecksum()
        Dim card As New CardDetails()
        ' A run of zeros always has a Luhn sum of 0, so these four cases test only the length
        ' limits. Both 13 and 19 digits are accepted.
        Assert.False(card.IsValid(New String("0"c, 12)))
        Assert.True(card.IsValid(New String("0"c, 13)))
        Assert.True(card.IsValid(New String("0"c, 19)))
        Assert.False(card.IsValid(New String("0"c, 20)))
        ' Luhn sum check for this number: the six doubled 2s give 24, and the six plain 2s plus
        ' the leading 4 give 16, for a total of 40, which passes. Ending the number in 3 instead
        ' makes the sum 41, which fails.
        Assert.True(card.IsValid("4222222222222"))
        Assert.False(card.IsValid("4222222222223"))
        ' A card created with no number is expected to fail the check.
        Assert.False(card.IsValid())
    End Sub

    <Fact>
    Public Sub ValidityTestsTheStoredNumberWhenNoneIsPassed()
        Dim card As New CardDetails("4111 1111 1111 1111")
        Assert.True(card.IsValid())
        ' A passed string is checked instead of the stored number. Here the final 2 makes the Luhn
        ' sum 31.
        Assert.False(card.IsValid("4111111111111112"))
    End Sub

    <Theory>
    <InlineData(IssuerIdentifier.AmericanExpress, "34", 15)>
    <InlineData(IssuerIdentifier.DinersClubCarteBlanche, "300", 14)>
    <InlineData(IssuerIdentifier.Discover, "6011", 16)>
    <InlineData(IssuerIdentifier.JCB, "35", 16)>
    <InlineData(IssuerIdentifier.Maestro, "5020", 16)>
    <InlineData(IssuerIdentifier.MasterCard, "51", 16)>
    <InlineData(IssuerIdentifier.Solo, "6767", 16)>
    <InlineData(IssuerIdentifier.Switch, "6759", 16)>
    <InlineData(IssuerIdentifier.VISA, "4", 16)>
    <InlineData(IssuerIdentifier.VISAElectron, "417500", 16)>
    Public Sub GenerateGivesTheIssuersPrefixAndLength(ByVal issuer As Integer, ByVal prefix As String, ByVal length As Integer)
        Dim card As New CardDetails()
        ' The issuer is set before Generate so that Generate knows which prefix and length to use.
        ' Generate returns the number of passes, and every issuer listed must succeed on the first
        ' pass.
        card.IssuerIdentifier = CType(issuer, IssuerIdentifier)
        Assert.Equal(1, card.Generate())
        Assert.StartsWith(prefix, card.CreditCardNumber)
        Assert.Equal(length, card.CreditCardNumber.Length)
        Assert.True(card.IsValid())
    End Sub

    <Fact>
    Public Sub UnknownIdentifiersReadUnknown()
        ' Both resolvers are expected to turn the Unknown value into the text "Unknown".
        Assert.Equal("Unknown", Utility.ResolveMII(MajorIndustryIdentifier.Unknown))
        Assert.Equal("Unknown", Utility.ResolveII(IssuerIdentifier.Unknown))
    End Sub
End Class
