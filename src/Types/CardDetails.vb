Imports CreditCarder.Enumerations

Namespace Types
''' <summary>
''' Holds a card number and the facts derived from it, and can generate numbers that pass the
''' checksum. Setting CreditCardNumber strips every non-digit character and then runs ObtainMII and
''' ObtainII, so MajorIndustryIdentifier and IssuerIdentifier follow the last number assigned.
''' IsValid applies the Luhn checksum to the stored number or to one passed in. Generate works the
''' other way: it reads IssuerIdentifier, builds a number from that issuer's prefix and length,
''' completes it so IsValid passes, and assigns it back through the property, which derives both
''' identifiers again from the new digits.
''' </summary>
Class CardDetails
    ''' <summary>
    ''' Maps only the first digit to an industry, whatever the length of the number.
    ''' </summary>
    Private Sub ObtainMII()
        ' The early exit matters because Substring(0, 1) would throw on an empty string; an empty
        ' number is reported as Unknown.
        If CreditCardNumber.Length = 0 Then
            MajorIndustryIdentifier = Enumerations.MajorIndustryIdentifier.Unknown
            Exit Sub
        End If

        ' Each of the characters 0 to 9 has its own case below; a first character outside them
        ' keeps this Unknown.
        Dim _mii As Enumerations.MajorIndustryIdentifier = Enumerations.MajorIndustryIdentifier.Unknown
        Select Case CreditCardNumber.Substring(0, 1)
            Case "0" : _mii = Enumerations.MajorIndustryIdentifier.ISOTC68
            Case "1" : _mii = Enumerations.MajorIndustryIdentifier.Airlines
            Case "2" : _mii = Enumerations.MajorIndustryIdentifier.AirlinesAndIndustry
            Case "3" : _mii = Enumerations.MajorIndustryIdentifier.TravelAndEntertainment
            Case "4" : _mii = Enumerations.MajorIndustryIdentifier.BankingAndFinancial1
            Case "5" : _mii = Enumerations.MajorIndustryIdentifier.BankingAndFinancial2
            Case "6" : _mii = Enumerations.MajorIndustryIdentifier.MerchandisingAndBanking
            Case "7" : _mii = Enumerations.MajorIndustryIdentifier.Petroleum
            Case "8" : _mii = Enumerations.MajorIndustryIdentifier.TelecommunicationsAndIndustry
            Case "9" : _mii = Enumerations.MajorIndustryIdentifier.National
        End Select

        MajorIndustryIdentifier = _mii
    End Sub

    ''' <summary>
    ''' Written by ObtainMII on every assignment of CreditCardNumber; stays Unknown for a card
    ''' created without a number.
    ''' </summary>
    Friend MajorIndustryIdentifier As Enumerations.MajorIndustryIdentifier = Enumerations.MajorIndustryIdentifier.Unknown


    ' Determines II using .Net 2.0
    Private Sub ObtainII()
        ' Resetting first means a number that matches no rule below does not keep the issuer of
        ' the previous number. The length picks the branch, then prefixes are tried in order and
        ' Exit Select stops at the first hit, so a longer prefix must be tested before any shorter
        ' one it overlaps.
        IssuerIdentifier = Enumerations.IssuerIdentifier.Unknown
        ' Determine the Issuer Identifier.
        ' This only identifies Valid Length/Digits combinations:
        '   American Express, Carte Blance/Diner's Club, VISA (and Electron), MasterCard, Maestro, Solo
        '   Maestro, Discover, Switch, JCB
        Select Case CreditCardNumber.Length
            ' At 18 or 19 digits only Switch and Solo are recognised; the specific prefixes come
            ' before the broad "63" test, so a number starting 633110 is Switch while one starting
            ' 6300 is Solo.
            Case 18, 19
                If CreditCardNumber.StartsWith("564182", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("633110", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6333", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6759", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4903", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4905", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4911", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4936", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6767", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Solo
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("63", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Solo
                End If
            ' At 16 digits the order of tests decides the issuer: 417500 and the 49xx Switch
            ' prefixes are tested before the lone 4, and 6011, 6333, 6759 and 6767 before the 63
            ' and 6 fallbacks. For example, 6011000000000004 stops at Discover, while
            ' 6500000000000002 matches nothing until the final 6 test and becomes Maestro.
            Case 16
                If CreditCardNumber.StartsWith("417500", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.VISAElectron
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("633110", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("564182", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4903", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4905", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4911", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("4936", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6333", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6759", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Switch
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6767", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Solo
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("6011", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Discover
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("5020", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Maestro
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("35", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.JCB
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("63", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Solo
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("51", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.MasterCard
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("52", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.MasterCard
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("53", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.MasterCard
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("54", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.MasterCard
                    Exit Select
                End If
                If CreditCardNumber.StartsWith("55", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.MasterCard
                    Exit Select
                End If
                ' A 16-digit number starting with 6 that none of the prefixes above caught is
                ' taken as Maestro.
                If CreditCardNumber.StartsWith("6", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.Maestro
                    Exit Select
                End If
                ' Reached only when nothing above matched, so a 16-digit number starting 4903 is
                ' Switch, not VISA.
                If CreditCardNumber.StartsWith("4", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.VISA
                End If
            ' These tests have no Exit Select, but 34 and 37 cannot both match, so at most one
            ' assignment happens.
            Case 15
                If CreditCardNumber.StartsWith("34", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.AmericanExpress
                End If
                If CreditCardNumber.StartsWith("37", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.AmericanExpress
                End If
            ' Fourteen-digit numbers starting 300 to 304, 36 or 38 become Diners Club/Carte
            ' Blanche; any other 14-digit prefix stays Unknown.
            Case 14
                If CreditCardNumber.StartsWith("300", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("301", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("302", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("303", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("304", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("300", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("36", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
                If CreditCardNumber.StartsWith("38", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.DinersClubCarteBlanche
                End If
            ' Only VISA is recognised at 13 digits; a length with no case here, such as 17, leaves
            ' the issuer Unknown.
            Case 13
                If CreditCardNumber.StartsWith("4", StringComparison.OrdinalIgnoreCase) Then
                    IssuerIdentifier = Enumerations.IssuerIdentifier.VISA
                End If
        End Select

    End Sub

#Region "Credit Card Number, Issuer"
    ''' <summary>
    ''' Starts empty rather than Nothing, so Length checks in ObtainMII and IsValid see zero before
    ''' any number is set.
    ''' </summary>
    Private _CreditCardNumber As String = ""
    ' Property this way so that we auto-convert: any symbols or whitespace characters automatically removed
    Friend Property CreditCardNumber() As String
        Get
            Return _CreditCardNumber
        End Get
        Set(ByVal value As String)
            ' Only the digits are kept, so "4111-1111 1111-1111" is stored as the 16 characters
            ' 4111111111111111.
            _CreditCardNumber = GetDigitsOnly(value)

            ' MII and issuer are derived again on every assignment, including the one Generate
            ' makes, so callers need not refresh them.
            ObtainMII()
            ObtainII()
        End Set
    End Property

    ''' <summary>
    ''' Builds the result by appending each character from 0 to 9, keeping their order; other
    ''' numerals, such as full-width digits, are dropped like symbols. An empty input returns an
    ''' empty string.
    ''' </summary>
    Private Function GetDigitsOnly(ByVal Text As String) As String
        Dim sDigits As String = ""
        For Each c As Char In Text
            If c >= "0"c And c <= "9"c Then
                sDigits += c
            End If
        Next
        Return sDigits
    End Function

    ''' <summary>
    ''' Written by ObtainII from the number, and also read by Generate, so a caller chooses the
    ''' issuer to generate by setting this field before calling Generate.
    ''' </summary>
    Friend IssuerIdentifier As Enumerations.IssuerIdentifier = Enumerations.IssuerIdentifier.Unknown
#End Region

    ''' <summary>
    ''' Public constructor.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Public constructor.
    ''' </summary>
    Public Sub New(ByVal creditCardNumber As String)
        ' Assigning through the property rather than the field strips non-digits and derives MII
        ' and issuer.
        Me.CreditCardNumber = creditCardNumber

        ObtainMII()
        ObtainII()
    End Sub

    Friend AccountNumber As String = ""
    Friend CheckDigit As Char

    ''' <summary>
    ''' Uses the Luhn algorighm to determine if the instance of the CardDetails (or passed Credit Card Number)
    ''' is valid (passes checksum).
    ''' </summary>
    '''<param name="creditCardNumber">Credit Card Number to test against, otherwise if no value passed uses CardDetails.CreditCardNumber.</param>
    Friend Function IsValid(Optional ByVal creditCardNumber As String = "") As Boolean

        ' Luhn check: walking from the last digit leftwards, every second digit is doubled, a
        ' two-digit product is reduced to one digit, and the number passes when the sum is a
        ' multiple of 10. For 4111111111111111 the eight undoubled 1s give 8, the seven doubled 1s
        ' give 14 and the leading 4 doubled gives 8, so the total is 30 and the number is valid.
        Dim total As Integer = 0
        Dim next_digit As Integer = 0
        Dim next_digit_product As Integer = 0
        ' Starts False so the rightmost digit, the check digit, is added undoubled and doubling
        ' begins with the digit to its left.
        Dim DoubleUp As Boolean = False

        ' An empty argument means "use the stored number", so an empty string cannot itself be
        ' tested here.
        If creditCardNumber.Length = 0 Then
            creditCardNumber = _CreditCardNumber
        End If

        ' Check the length
        If creditCardNumber.Length < 13 Or creditCardNumber.Length > 19 Then
            ' Lengths outside 13 to 19 fail before any digit is parsed, which also rejects an
            ' empty stored number.
            Return False
        End If

        ' Check for the checksum
        For i As Integer = creditCardNumber.Length - 1 To 0 Step -1
            ' Get the next digit as an integer.
            next_digit = Integer.Parse(creditCardNumber.Substring(i, 1))

            ' If this is a second digit, double it.
            If DoubleUp Then
                next_digit_product = next_digit * 2

                ' If the result is a two digit number,
                ' add the digits to get a one digit result.
                ' This does the same thing.
                If next_digit_product > 9 Then
                    ' Subtracting 9 gives the same result as adding the two digits: 7 doubled is
                    ' 14, and 14 - 9 = 5 = 1 + 4.
                    next_digit_product -= 9
                End If
            Else
                ' This is not a second digit. Don't double it.
                next_digit_product = next_digit
            End If

            ' Add the product to the total.
            total += next_digit_product

            ' Flip the isDoubleUp value to scan alternate digits.
            DoubleUp = Not DoubleUp
        Next i

        ' If the total mod 10 is 0, it's OK.
        Return total Mod 10 = 0
    End Function


    ''' <summary>
    ''' Generates a credit card number from the prefix and length of the current issuer.
    ''' Then it sets the Credit Card Number from this generated value. Unknown has no prefix or
    ''' length, so for it nothing is generated and the number is left as it was.
    ''' </summary>
    ''' <returns>Number of iterations it took to generate the card; 0 for Unknown.</returns>
    Friend Function Generate() As Integer
        ' Starts each attempt from the issuer prefix, pads it with random digits to the issuer's
        ' length, and if the checksum fails tries every replacement for the last digit. For
        ' American Express the prefix 34 gets 13 random digits to reach 15.
        Dim sCard As String = ""
        Dim sNextCard As String = ""

        Dim nStart As Integer
        Dim nNextDigit As Integer

        Dim nLength As Integer


        ' Generate a valid card number from a random
        ' account prefix.
        nLength = IssuerEnumToLength()
        If nLength = 0 Then Return 0

        ' Use a Random object to generate random card numbers.
        Dim Randomizer As New Random

        ' Counts passes. The last digit is never doubled, so the ten candidates below move the
        ' total through every remainder mod 10 and one of them always passes once the length is 13
        ' to 19; for every issuer with a length in IssuerEnumToLength the loop therefore ends on
        ' its first pass and returns 1.
        Dim iterations As Integer = 1
        Do

            ' The prefix is rebuilt on each pass, so every attempt starts fresh from the issuer's
            ' leading digits.
            sCard = IssuerEnumToInteger().ToString

            ' Add random digits until the card is the right size.
            For nStart = 0 To nLength - sCard.Length - 1
                ' Random.Next(0, 10) returns a value from 0 to 9, one digit per call; for VISA the
                ' one-digit prefix 4 gets 15 more to reach 16.
                sCard &= Randomizer.Next(0, 10).ToString
            Next nStart

            ' Make the checksum work.
            If IsValid(sCard) Then
                ' The value is right. Return it.
                Exit Do
            End If

            ' The card number isn't valid. See if sCard
            ' + some digit is OK.
            For nNextDigit = 0 To 9
                ' Get sCard + this digit, dropping the last digit in sCard.
                sNextCard = sCard.Substring(0, sCard.Length - 1) & nNextDigit.ToString

                ' See if this value is OK.
                If IsValid(sNextCard) Then
                    ' This value is OK. Use it.
                    sCard = sNextCard
                    ' Leaving here skips the increment, so the returned count is the number of
                    ' passes actually made.
                    Exit Do
                End If
            Next nNextDigit

            iterations += 1
        Loop While iterations < 10000
        ' Assigning through the property derives MII and issuer again from the generated digits;
        ' for example, a VISA number whose random digits make it start 4903 comes back with
        ' IssuerIdentifier set to Switch.
        CreditCardNumber = sCard

        Return iterations
    End Function

    ''' <summary>
    ''' Gives the leading digits Generate starts from for the current IssuerIdentifier. Unknown has
    ''' no case and returns 0, the value Nothing gives an Integer. At the length IssuerEnumToLength
    ''' returns, each prefix is one ObtainII maps back to the same issuer, for example 6759 at 16
    ''' digits is Switch; the lone 4 for VISA can still be extended by random digits into a Switch
    ''' or VISA Electron prefix.
    ''' </summary>
    Friend Function IssuerEnumToInteger() As Integer
        Dim _return As Integer = Nothing
        Select Case IssuerIdentifier
            Case Enumerations.IssuerIdentifier.AmericanExpress : _return = 34
            Case Enumerations.IssuerIdentifier.DinersClubCarteBlanche : _return = 300
            Case Enumerations.IssuerIdentifier.Discover : _return = 6011
            Case Enumerations.IssuerIdentifier.JCB : _return = 35
            Case Enumerations.IssuerIdentifier.Maestro : _return = 5020
            Case Enumerations.IssuerIdentifier.MasterCard : _return = 51
            Case Enumerations.IssuerIdentifier.Solo : _return = 6767
            Case Enumerations.IssuerIdentifier.Switch : _return = 6759
            Case Enumerations.IssuerIdentifier.VISA : _return = 4
            Case Enumerations.IssuerIdentifier.VISAElectron : _return = 417500
        End Select


        Return _return
    End Function

    ''' <summary>
    ''' Length to generate for the current issuer: every issuer here gets 16 except American Express
    ''' with 15 and Diners Club/Carte Blanche with 14, and Unknown gives 0.
    ''' </summary>
    Private Function IssuerEnumToLength() As Integer
        Dim _return As Integer = Nothing
        Select Case IssuerIdentifier
            Case Enumerations.IssuerIdentifier.AmericanExpress : _return = 15
            Case Enumerations.IssuerIdentifier.DinersClubCarteBlanche : _return = 14
            Case Enumerations.IssuerIdentifier.Discover : _return = 16
            Case Enumerations.IssuerIdentifier.JCB : _return = 16
            Case Enumerations.IssuerIdentifier.Maestro : _return = 16
            Case Enumerations.IssuerIdentifier.MasterCard : _return = 16
            Case Enumerations.IssuerIdentifier.Solo : _return = 16
            Case Enumerations.IssuerIdentifier.Switch : _return = 16
            Case Enumerations.IssuerIdentifier.VISA : _return = 16
            Case Enumerations.IssuerIdentifier.VISAElectron : _return = 16
        End Select

        Return _return

    End Function

End Class



''' <summary>
''' Pairs a display name with an integer value; ToString returns Name, so a list control that shows
''' items through ToString displays the name. EnumValue defaults to -1, the same value as
''' IssuerIdentifier.Unknown.
''' </summary>
Public Class IssuerItem
    Public Name As String = ""
    Public EnumValue As Integer = -1

    Public Sub New()

    End Sub
    Public Sub New(ByVal name As String, ByVal enumValue As String)
        Me.Name = name
        ' CInt converts the string, so a value that is not numeric throws InvalidCastException
        ' instead of leaving -1.
        Me.EnumValue = CInt(enumValue)
    End Sub

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
End Namespace
