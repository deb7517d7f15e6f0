Namespace Enumerations
''' <summary>
''' Two enumerations that share -1 as Unknown for a value not yet determined.
''' MajorIndustryIdentifier values equal a card's leading digit; IssuerIdentifier members count up
''' from 0 in declaration order.
''' </summary>
Friend Enum MajorIndustryIdentifier
    Unknown = -1
    ISOTC68 = 0
    Airlines = 1
    AirlinesAndIndustry = 2
    TravelAndEntertainment = 3
    BankingAndFinancial1 = 4
    BankingAndFinancial2 = 5
    MerchandisingAndBanking = 6
    Petroleum = 7
    TelecommunicationsAndIndustry = 8
    National = 9
End Enum

Friend Enum IssuerIdentifier
    Unknown = -1
    AmericanExpress = 0
    DinersClubCarteBlanche
    Discover
    JCB
    Maestro
    MasterCard
    Solo
    Switch
    VISA
    VISAElectron
End Enum
End Namespace
