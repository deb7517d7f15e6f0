Imports CreditCarder.Enumerations

''' <summary>
''' Turns the identifier enumerations into display text. Each function maps one enum value to a
''' fixed string and returns "Unknown" for Unknown or for any value without a case, so callers
''' always get text to show.
''' </summary>
Public Class Utility
    ''' <summary>
    ''' Digits 4 and 5 share the wording "Banking and financial", so the two values cannot be told
    ''' apart from the text alone.
    ''' </summary>
    Friend Shared Function ResolveMII(ByVal mii As Enumerations.MajorIndustryIdentifier) As String
        Dim _return As String = "Unknown"
        Select Case mii
            Case Enumerations.MajorIndustryIdentifier.ISOTC68 : _return = "ISO/TC 68 and other industry assignments"
            Case Enumerations.MajorIndustryIdentifier.Airlines : _return = "Airlines"
            Case Enumerations.MajorIndustryIdentifier.AirlinesAndIndustry : _return = "Airlines and other industry assignments"
            Case Enumerations.MajorIndustryIdentifier.TravelAndEntertainment : _return = "Travel and entertainment"
            Case Enumerations.MajorIndustryIdentifier.BankingAndFinancial1 : _return = "Banking and financial"
            Case Enumerations.MajorIndustryIdentifier.BankingAndFinancial2 : _return = "Banking and financial"
            Case Enumerations.MajorIndustryIdentifier.MerchandisingAndBanking : _return = "Merchandising and banking"
            Case Enumerations.MajorIndustryIdentifier.Petroleum : _return = "Petroleum"
            Case Enumerations.MajorIndustryIdentifier.TelecommunicationsAndIndustry : _return = "Telecommunications and other industry assignments"
            Case Enumerations.MajorIndustryIdentifier.National : _return = "National assignment"
        End Select

        Return _return
    End Function
    ''' <summary>
    ''' Mirrors ResolveMII for issuers. These display names are kept apart from the prefixes and
    ''' lengths in CardDetails, so a new issuer needs a case here as well as in ObtainII,
    ''' IssuerEnumToInteger and IssuerEnumToLength.
    ''' </summary>
    Friend Shared Function ResolveII(ByVal ii As Enumerations.IssuerIdentifier) As String
        Dim _return As String = "Unknown"

        Select Case ii
            Case Enumerations.IssuerIdentifier.AmericanExpress : _return = "American Express"
            Case Enumerations.IssuerIdentifier.DinersClubCarteBlanche : _return = "Diner's Club/Carte Blanche"
            Case Enumerations.IssuerIdentifier.Discover : _return = "Discover"
            Case Enumerations.IssuerIdentifier.JCB : _return = "JCB"
            Case Enumerations.IssuerIdentifier.Maestro : _return = "Maestro"
            Case Enumerations.IssuerIdentifier.MasterCard : _return = "MasterCard"
            Case Enumerations.IssuerIdentifier.Solo : _return = "Solo"
            Case Enumerations.IssuerIdentifier.Switch : _return = "Switch"
            Case Enumerations.IssuerIdentifier.VISA : _return = "VISA"
            Case Enumerations.IssuerIdentifier.VISAElectron : _return = "VISA Electron"
        End Select

        Return _return
    End Function

End Class
