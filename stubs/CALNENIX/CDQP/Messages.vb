' Stand-in: the request and response messages of the CDQP server (the members its plug-in reads
' and writes). The shared base classes only save repeating the fields.
Imports CALNENIX.Messaging
Imports CALNENIX.ThirdPartyInterfaces.CDQP

Namespace CALNENIX.Server.CDQP.Messages

    Public MustInherit Class AddressRequest
        Implements IMessage
        Public Property CDQPSetupInfo As CDQPSetup
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        Public Property AddressLine3 As String
        Public Property AddressLine4 As String
        Public Property City As String
        Public Property State As String
        Public Property PostalCode As String
        Public Property FirmName As String
    End Class

    Public MustInherit Class AddressResponse
        Implements IMessage
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        Public Property AddressLine3 As String
        Public Property AddressLine4 As String
        Public Property City As String
        Public Property StateProvince As String
        Public Property PostalCode As String
        Public Property PostalCodeBase As String
        Public Property PostalCodeAddOn As String
        Public Property Country As String
        Public Property AdditionalInputData As String
        Public Property Status As String
        Public Property StatusCode As String
        Public Property StatusDescription As String
        Public Property Confidence As String
        Public Property ProcessedBy As String
        Public Property ValidatedDate As Date
    End Class

    Public Class ValidateAddressResponse
        Inherits AddressResponse
        Public Property RDI As String
        Public Property USA_CongressionalDistrict As String
        Public Property USA_County As String
        Public Property USA_PostalCarrierRoute As String
        Public Property USA_UrbanName As String
        Public Property USA_BCCheckDigit As String
        Public Property USA_FinanceNumber As String
        Public Property USA_FIPSCountyNumber As String
        Public Property USA_LACS As String
        Public Property USA_LastLineNumber As String
        Public Property USA_DPV As String
        Public Property USA_DPVFootnote As String
        Public Property USA_DPVCMRACode As String
        Public Property USA_DPV_NoStat As String
        Public Property USA_DPV_VACANT As String
        Public Property CAN_DeliveryInstallationAreaName As String
        Public Property CAN_DeliveryInstallationQualifierName As String
        Public Property CAN_DeliveryInstallationType As String
        Public Property CAN_SERPCode As String
        Public Property PostalBarCode As String
    End Class

    Public Class UserDefinedAddressValidationResponse
        Inherits ValidateAddressResponse
        Public Property Latitude As Decimal
        Public Property Longitude As Decimal
        Public Property UserNeededColumnValues As String
    End Class

    Public Class GeoCodeAddressResponse
        Inherits AddressResponse
        Public Property Latitude As Decimal
        Public Property Longitude As Decimal
    End Class

    Public MustInherit Class CustomerRecord
        Public Property MasterCustomerId As String
        Public Property SubCustomerId As String
        Public Property AddressLine1 As String
        Public Property AddressLine2 As String
        Public Property AddressLine3 As String
        Public Property AddressLine4 As String
        Public Property City As String
        Public Property State As String
        Public Property PostalCode As String
        Public Property Country As String
        Public Property FirmName As String
        Public Property EmailAddress As String
        Public Property JobTitle As String
        Public Property PersonalLine As String
        Public Property MailStop As String
        Public Property NamePrefix As String
        Public Property FirstName As String
        Public Property MiddleName As String
        Public Property LastName As String
        Public Property NameSuffix As String
        Public Property RecordType As String
        Public Property Option1 As String
        Public Property Option2 As String
        Public Property Option3 As String
        Public Property Option4 As String
        Public Property Option5 As String
    End Class

    Public Class DuplicateRecord
        Inherits CustomerRecord
        Public Property MatchScore As String
        Public Property MatchRecordType As String
    End Class

    Public Class DuplicateMatchingResponse
        Implements IMessage
        Public Property DuplicateRecords As New List(Of DuplicateRecord)()
    End Class

End Namespace

Namespace CALNENIX.Server.CDQP.Messages.UniversalAddress

    Public Class ValidateAddressRequest
        Inherits AddressRequest
        Public Property Country As String
        Public Property USUrbanName As String
        Public Property CanLanguage As String
    End Class

End Namespace

Namespace CALNENIX.Server.CDQP.Messages.GeoCoding

    Public Class GeoCodeAddressRequest
        Inherits AddressRequest
    End Class

    Public Class UserDefinedAddressValidationRequest
        Inherits UniversalAddress.ValidateAddressRequest
        Public Property UserDefinedAddressValidatorServiceName As String
        Public Property UserDefinedAddressValidatorDBName As String
        Public Property UserNeedColumnNames As String
    End Class

End Namespace

Namespace CALNENIX.Server.CDQP.Messages.DuplicateMatching

    Public Class DuplicateMatchingRequest
        Inherits CustomerRecord
        Implements IMessage
        Public Property CDQPSetupInfo As CDQPSetup
    End Class

End Namespace
