Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' Item interfaces that the user-defined classes implement. The skeleton entities declare no
    ''' properties of their own, so their interfaces are empty.
    ''' </summary>
    Public Interface IUserDefinedErrorsAddressmerge
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' Like every interface from here down to IUserDefinedZipCbsa, this one adds nothing to
    ''' IBusinessObject. Code that holds an item only through it can use no member beyond what
    ''' IBusinessObject offers.
    ''' </summary>
    Public Interface IUserDefinedFileprocessedException
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' These interfaces have identical bodies, but each is its own type. An object that implements
    ''' IUserDefinedGOVDOC670Records is not accepted where another of them is asked for, and a class
    ''' must list each one it implements.
    ''' </summary>
    Public Interface IUserDefinedGOVDOC670Records
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedImportFileProcessed
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedMTG1000Processed
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedMelsalinMISC6000Processed
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraMemberInfoUpdateChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraNewMemberLoginChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' The update and upload interfaces are separate, unrelated types. A property added to one of
    ''' them does not appear on its counterpart, so each interface must be changed on its own.
    ''' </summary>
    Public Interface IUserDefinedSIRMTG001UpdateTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSIRMTG001UploadTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSIRORD001FileRecords
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedShptMemberinfo
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirApplicationImage64
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCommitteeAppointeesListTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCommitteeAppointeesUpdateTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCommitteeAppointeesUploadTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCommitteeTerms
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirCustomerInactive
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirDbMemberCountsLevel1ViewTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirDirectory
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirExecutiveDashboard
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirHlMapping
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirLevel2Mapping
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirMembershipTermDecrement
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirNewAppointmentUpdateTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirNewAppointmentUploadTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirNominationUpdateTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirNominationUploadTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirParameters
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirProductMapping
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirRenewalRateTable
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirRenewalsRunDate
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirRfsNominationUpdateTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirRfsNominationUploadTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSelterenRecognitionLevels
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSnapshotAddress
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' IUserDefinedSirSnapshotAddressy and IUserDefinedSirSnapshotAddress have no inheritance
    ''' between them, so one cannot stand in for the other.
    ''' </summary>
    Public Interface IUserDefinedSirSnapshotAddressy
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSnapshotBiography
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSnapshotCustomer
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSnapshotDemographic
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirSnapshotEducation
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirStateBoundries
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirStatePopulation
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirTermEndingUpdateTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirTermEndingUploadTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirTermExtensionUpdateTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirTermExtensionUploadTbl
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedSirVolunteerActivity
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedTerminateAtEnd
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle
        Inherits IBusinessObject
    End Interface

    Public Interface IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' A member added to any of these empty interfaces must be supplied by every class that
    ''' implements it, because a Visual Basic interface member has no default body.
    ''' </summary>
    Public Interface IUserDefinedZipCbsa
        Inherits IBusinessObject
    End Interface

    ''' <summary>
    ''' One website submission: contact details, category and audit columns.
    ''' </summary>
    Public Interface IUserDefinedWebsiteSubmissions
        Inherits IBusinessObject
        ''' <summary>
        ''' Every property in this interface has both a getter and a setter. An implementing class
        ''' must therefore provide both, even for SubmissionId and the audit columns.
        ''' </summary>
        Property SubmissionId() As Long
        Property Name() As String
        Property Title() As String
        Property Organization() As String
        Property AddressLine1() As String
        Property AddressLine2() As String
        Property City() As String
        Property State() As String
        ''' <summary>
        ''' Zip and Phone are declared as String rather than a number. Leading zeros and punctuation
        ''' are kept, and the type enforces no numeric range.
        ''' </summary>
        Property Zip() As String
        Property Phone() As String
        Property Email() As String
        ''' <summary>
        ''' Category holds a code object rather than text. The interface declares it separately from
        ''' CategoryString and does not say how an implementation keeps the two in step.
        ''' </summary>
        Property Category() As ICode
        Property CategoryString() As String
        ''' <summary>
        ''' AddedBy and AddedOn, and ChangedBy and ChangedOn, form two who-and-when pairs. Nothing
        ''' in the interface forces one member of a pair to be set together with the other.
        ''' </summary>
        Property AddedBy() As String
        ''' <summary>
        ''' AddedOn is a Date value type, so it can never be Nothing. Assigning Nothing gives
        ''' Date.MinValue, and through this interface a missing date cannot be told apart from that
        ''' value.
        ''' </summary>
        Property AddedOn() As Date
        Property ChangedBy() As String
        Property ChangedOn() As Date
        ''' <summary>
        ''' ConcurrencyId is a Long, so it can hold values beyond the Integer range, up to
        ''' 9,223,372,036,854,775,807.
        ''' </summary>
        Property ConcurrencyId() As Long
        ''' <summary>
        ''' Comments declares no length limit. Any limit would have to come from the implementing
        ''' class, not from this declaration.
        ''' </summary>
        Property Comments() As String
    End Interface

End Namespace
