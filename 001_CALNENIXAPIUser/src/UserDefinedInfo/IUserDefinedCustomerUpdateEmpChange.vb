' Declares one employment-change portion of a customer update as a business object, carrying the
' customer keys, a change type and effective date, the affected individual with contact details
' and role flags, and an optional prior employer to end.
Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties and methods for individual portions of a CustomerUpdate. The properties contain specific individual pieces
  ''' of information needed to perform a portion of the CustomerUpdate.
  ''' </summary>
  Public Interface IUserDefinedCustomerUpdateEmpChange
    Inherits CALNENIX.API.Core.IBusinessObject
    ''' <summary>
    ''' MasterCustomerId, SubcustomerId and ChangeId match the keys that the address and
    ''' communication portions pass to Fill ahead of their own portion id.
    ''' </summary>
    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property ChangeId() As Long
    Property EmpChangeId() As Long
    Property LabelName() As String
    ''' <summary>
    ''' ChangeType holds the code object and ChangeTypeString holds its text, the same pairing used
    ''' for State.
    ''' </summary>
    Property ChangeType() As CALNENIX.API.Core.ICode
    Property ChangeTypeString() As String
    Property EffectiveDate() As Date
    ''' <summary>
    ''' The Ind fields name the individual by master and sub customer id, with a label name.
    ''' </summary>
    Property IndMasterCustomerId() As String
    Property IndSubcustomerId() As Integer
    Property IndLabelName() As String
    Property FirstName() As String
    Property LastName() As String
    Property Title() As String
    Property Phone() As String
    Property Email() As String
    Property Address1() As String
    Property Address2() As String
    Property City() As String
    Property State() As CALNENIX.API.Core.ICode
    Property StateString() As String
    Property Zip() As String
    Property MailStop() As String
    Property LinkAddressFlag() As Boolean
    Property LinkAddressId() As Long
    Property LinkAddressFormatted() As String
    Property ServicesFlag() As Boolean
    Property SurveyFlag() As Boolean
    Property WebFlag() As Boolean
    Property WeeklyEmailFlag() As Boolean
    Property TransferAllFlag() As Boolean
    Property PrimaryFlag() As Boolean
    Property CensusFlag() As Boolean
    Property MemberBillFlag() As Boolean
    Property SurveyQuestFlag() As Boolean
    Property CeoFlag() As Boolean
    Property CfoFlag() As Boolean
    Property ResponsibleHrFlag() As Boolean
    Property ResponsibleTrainingFlag() As Boolean
    Property OtherRoles() As String
    Property Notes() As String
    Property ReplaceCurrentFlag() As Boolean
    ''' <summary>
    ''' The Prior fields name an earlier employer and carry an end flag and date, with services,
    ''' survey and web flags mirroring those above.
    ''' </summary>
    Property PriorEmpMasterCustomerId() As String
    Property PriorEmpSubcustomerId() As Integer
    Property PriorEmpName() As String
    Property EndPriorFlag() As Boolean
    Property PriorEndDate() As Date
    Property PriorServicesFlag() As Boolean
    Property PriorSurveyFlag() As Boolean
    Property PriorWebFlag() As Boolean
    Property PriorOther() As String

    ''' <summary>
    ''' These audit fields and ConcurrencyId repeat the set found on the other editable objects in
    ''' this namespace.
    ''' </summary>
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

  End Interface


End Namespace
