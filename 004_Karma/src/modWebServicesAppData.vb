Imports Karma.com.galriro.www

Module modWebServicesAppData

    Friend Const ProductID As String = "KARMA"

    ''' <summary>
    ''' ValidateKey multiplies the name's character-code sum by this value.
    ''' </summary>
    Friend Const LicenseAlgorithmNumber As Integer = 1248
    Friend Const UnLicensedLimit As Integer = 3


End Module
