''' <summary>
''' Holds a flat set of public String fields at module level, so any code in the project can read or
''' write them by name without creating an instance. Each field starts as Nothing until something
''' assigns it. Every value is kept as text, so numeric content must be parsed before arithmetic.
''' The state lasts for the whole run and is shared, so each assignment overwrites the previous
''' value for every reader.
''' </summary>
Module verimodiul
    Public weightIDTXT As String
    Public truckNOTXT As String
    Public WheelTXT As String
    Public WeightPriceTXT As String
    Public DriverNameTXT As String
    Public DriverMobileTXT As String
    Public MaterialNameTXT As String
    Public MaterialPriceTXT As String
    Public MaterialPriceTypeTXT As String
    Public QuntityTXT As String
    Public QuntityTypeTXT As String
    Public ShipNameTXT As String
    Public WeightTypeTXT As String

    Public Dust As String

    Public CommentTXT As String
    Public WeightStutasTXT As String
    Public LoadOperatorTXT As String
    Public UnloadOperatoeTXT As String

    Public TotalPriceTXT As String
    Public RealNetTXT As String
    Public MonTXT As String
    Public KGTXT As String
    Public LoadWeightTXT As String
    Public UnloadWeightTXT As String
    Public NetWeightTXT As String
    Public LoadTimeTXT As String

    Public loadDateTXT As String
    Public UnloadTimeTXT As String
    Public UnloadDateTXT As String
    Public NetTimeTXT As String
    Public NetDateTXT As String

    Public SenderNameTXT As String
    Public SenderAddressTXT As String
    Public SenderMobileTXT As String
    Public SenderEmailTXT As String
    Public ReceivrNameTXT As String
    Public ReceiverAddreesTXT As String
    Public ReceiverMobileTXT As String
    Public ReceiverEmailTXT As String
    Public Net_weightSTXT As String

End Module
