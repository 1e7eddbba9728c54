' Declares the contracts for a family of record types and their typed collections, whose fully
' qualified references place this namespace at CALNENIX.API.User.UserDefinedInfo. Each element
' interface inherits IBusinessObject and is a flat set of properties. Each collection interface
' inherits IBusinessObjectCollection and is tied to one element type through a default Item
' indexer, CreateNew, AddNew, Add and Remove. Twenty of the twenty-five collections also declare a
' Fill whose parameters reuse the names of properties on the element, usually its leading
' identifier properties. If an element's identifier properties change, the matching Fill signature
' has to change with them. Adding or changing any member here forces every implementing class to
' change as well.
Imports CALNENIX.API.Utility
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	''' <summary>
	''' Collection of IUserDefinedCustomerUpdateEmpChange items. Its Fill takes the three values
	''' that IUserDefinedCustomerUpdates.Fill takes, plus EmpChangeId. The EmpRemove, EmpTransfer
	''' and Other collections below repeat this four-value shape.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateEmpChanges
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		''' <summary>
		''' Default property, so callers can write list(i) instead of list.Item(i). It takes a
		''' positional Integer, unlike the Long and String values that Fill takes.
		''' </summary>
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpChange
		
		''' <summary>
		''' CreateNew and AddNew have the same signature and both return the element interface. Any
		''' difference between them comes from the implementing class, not from this contract.
		''' </summary>
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpChange
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpChange
				
		''' <summary>
		''' Add returns an Integer, but this interface does not define what that number means.
		''' </summary>
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpChange) As Integer
				
		''' <summary>
		''' Remove takes the item reference itself, not a position.
		''' </summary>
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpChange)
				
		''' <summary>
		''' The arguments run from the customer pair outward: MasterCustomerId and SubcustomerId,
		''' then ChangeId, then EmpChangeId. ChangeId and EmpChangeId are both Long, so swapping
		''' them at a call site still compiles; keep their order exact.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal EmpChangeId As Long)
	End Interface

	''' <summary>
	''' Element for a customer-update removal row. Its first four properties, MasterCustomerId,
	''' SubcustomerId, ChangeId and EmpRemoveId, match IUserDefinedCustomerUpdateEmpRemoves.Fill in
	''' name, type and order.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateEmpRemove
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property ChangeId() As Long
		Property EmpRemoveId() As Long
		Property LabelName() As String
		''' <summary>
		''' The Ind-prefixed trio repeats the String/Integer/String shape of MasterCustomerId,
		''' SubcustomerId and LabelName, so each row holds a second identifier of that form.
		''' </summary>
		Property IndMasterCustomerId() As String
		Property IndSubcustomerId() As Integer
		Property IndLabelName() As String
		Property EffectiveDate() As Date
		''' <summary>
		''' KeepEmploymentFlag through WeeklyEmailFlag are six independent Booleans. The contract
		''' states no rule between them, so any combination can be set.
		''' </summary>
		Property KeepEmploymentFlag() As Boolean
		Property RemoveAllFlag() As Boolean
		Property ServicesFlag() As Boolean
		Property SurveyFlag() As Boolean
		Property WebFlag() As Boolean
		Property WeeklyEmailFlag() As Boolean
		Property RetainOther() As String
		Property Notes() As String
		''' <summary>
		''' AddedBy through ConcurrencyId form a block that sixteen of the nineteen element
		''' interfaces here repeat. Only the three ReadOnly Obnora views lack it.
		''' </summary>
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Collection of IUserDefinedCustomerUpdateEmpRemove. Fill's four parameters line up with that
	''' element's first four properties.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateEmpRemoves
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpRemove
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpRemove
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpRemove
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpRemove) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpRemove)
				
		''' <summary>
		''' The last Long is EmpRemoveId. As with the other four-value Fills, the two Long arguments
		''' can be swapped without a compile error.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal EmpRemoveId As Long)
	End Interface

	''' <summary>
	''' Element for a transfer row. After the four-value key it carries three String/Integer/String
	''' trios prefixed To, From and Ind, followed by contact and address fields.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateEmpTransfer
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property ChangeId() As Long
		Property EmpTransferId() As Long
		Property ToMasterCustomerId() As String
		Property ToSubcustomerId() As Integer
		Property ToLabelName() As String
		Property FromMasterCustomerId() As String
		Property FromSubcustomerId() As Integer
		Property FromLabelName() As String
		Property IndMasterCustomerId() As String
		Property IndSubcustomerId() As Integer
		Property IndLabelName() As String
		Property EffectiveDate() As Date
		Property IndPhone() As String
		Property IndEmail() As String
		Property Address1() As String
		Property Address2() As String
		Property City() As String
		''' <summary>
		''' State is declared twice, as an ICode and as StateString. Every ICode property in this
		''' namespace has a String twin declared directly after it, so an implementer must supply
		''' both forms.
		''' </summary>
		Property State() As CALNENIX.API.Core.ICode
		Property StateString() As String
		Property Zip() As String
		Property MailStop() As String
		''' <summary>
		''' LinkAddressFlag, LinkAddressId and LinkAddressFormatted sit beside the free-form
		''' Address1 through MailStop fields. Nothing in the contract links the two sets.
		''' </summary>
		Property LinkAddressFlag() As Boolean
		Property LinkAddressId() As Long
		Property LinkAddressFormatted() As String
		Property ServicesFlag() As Boolean
		Property SurveyFlag() As Boolean
		Property WebFlag() As Boolean
		Property WeeklyEmailFlag() As Boolean
		Property Notes() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Collection of IUserDefinedCustomerUpdateEmpTransfer. Its Fill mirrors the element's first
	''' four properties.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateEmpTransfers
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpTransfer
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpTransfer
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpTransfer
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpTransfer) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateEmpTransfer)
				
		''' <summary>
		''' Same four-value shape as the EmpRemoves Fill, with EmpTransferId as the last Long.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal EmpTransferId As Long)
	End Interface

	''' <summary>
	''' Smallest of the customer-update elements: the shared four-value key, Description and
	''' LabelName as Strings, and the audit block.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateOther
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property ChangeId() As Long
		Property OtherChangeId() As Long
		Property Description() As String
		Property LabelName() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Collection of IUserDefinedCustomerUpdateOther. Fill's last argument, OtherChangeId, matches
	''' the element's fourth property.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdateOthers
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateOther
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateOther
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateOther
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateOther) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdateOther)
				
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal OtherChangeId As Long)
	End Interface

	''' <summary>
	''' Collection whose Fill takes only MasterCustomerId, SubcustomerId and ChangeId. That is the
	''' common prefix of the four Fill signatures above, each of which adds one more Long.
	''' </summary>
	Public Interface IUserDefinedCustomerUpdates
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdate
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdate
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdate
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdate) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdate)
				
		''' <summary>
		''' Three arguments, one fewer than the child collections' Fills. A call such as Fill(id, 0,
		''' 7) passes no fourth id.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long)
	End Interface

	''' <summary>
	''' Collection with no Fill of its own, one of five here together with GOVDOC670RecordsList,
	''' HierarchyViewList, MTG1000Processeds and MeetingMissingProductes. This interface offers only
	''' CreateNew, AddNew and Add for putting items in.
	''' </summary>
	Public Interface IUserDefinedErrorsAddressmerges
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedErrorsAddressmerge
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedErrorsAddressmerge
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedErrorsAddressmerge
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedErrorsAddressmerge) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedErrorsAddressmerge)
				
	End Interface

	''' <summary>
	''' Declares the same five members as every collection here, written without blank lines, and no
	''' Fill.
	''' </summary>
	Public Interface IUserDefinedGOVDOC670RecordsList
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGOVDOC670Records
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGOVDOC670Records
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGOVDOC670Records
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGOVDOC670Records) As Integer
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGOVDOC670Records)
	End Interface

	''' <summary>
	''' IUserDefinedGoales is the collection and IUserDefinedGoals is the element, even though the
	''' element's name is the plural one. Check which of the two a declaration needs.
	''' </summary>
	Public Interface IUserDefinedGoales
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGoals
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGoals
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGoals
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGoals) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedGoals)
				
		''' <summary>
		''' Fill(RepId, GoalId) matches the element's first two properties, a String and then a
		''' Long.
		''' </summary>
		Sub Fill(ByVal RepId As String, ByVal GoalId As Long)
	End Interface

	''' <summary>
	''' Goal row identified by RepId and GoalId. The period is described by four ICode/String pairs
	''' (GoalPeriod, Year, Month, Quarter) and the targets by two Decimal values.
	''' </summary>
	Public Interface IUserDefinedGoals
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property RepId() As String
		Property GoalId() As Long
		Property GoalPeriod() As CALNENIX.API.Core.ICode
		Property GoalPeriodString() As String
		Property Year() As CALNENIX.API.Core.ICode
		Property YearString() As String
		Property Month() As CALNENIX.API.Core.ICode
		Property MonthString() As String
		Property Quarter() As CALNENIX.API.Core.ICode
		Property QuarterString() As String
		''' <summary>
		''' OpportunityCounts is Decimal rather than Integer, so it can hold fractional values. An
		''' Integer assigned to it widens implicitly.
		''' </summary>
		Property OpportunityCounts() As Decimal
		Property OpportunityAmounts() As Decimal
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Hierarchy row with three String/Integer/String trios prefixed Organization, ImmedParent and
	''' Parent, followed by the audit block, two Booleans and CustomerClass.
	''' </summary>
	Public Interface IUserDefinedHierarchyView
		Inherits CALNENIX.API.Core.IBusinessObject
	    
		Property OrganizationMasterCustomerId() As String
		Property OrganizationSubcustomerId() As Integer
		Property OrganizationLabelName() As String
		Property ImmedParentMasterCustomerId() As String
		Property ImmedParentSubcustomerId() As Integer
		Property ImmedParentLabelName() As String
		Property ParentMasterCustomerId() As String
		Property ParentSubcustomerId() As Integer
		Property ParentLabelName() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property NonmemberSubscription() As Boolean
		Property NonmemberLoc() As Boolean
		Property CustomerClass() As String
	End Interface

	''' <summary>
	''' Collection of IUserDefinedHierarchyView with no Fill, so nothing here loads it from
	''' identifying values.
	''' </summary>
	Public Interface IUserDefinedHierarchyViewList
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedHierarchyView
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedHierarchyView
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedHierarchyView
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedHierarchyView) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedHierarchyView)
				
	End Interface

	''' <summary>
	''' Poster row. Unlike the customer-update elements, it has no numeric id after the customer
	''' pair; its list's Fill uses codes and a start date instead.
	''' </summary>
	Public Interface IUserDefinedLocalPoster
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PosterType() As CALNENIX.API.Core.ICode
		Property PosterTypeString() As String
		Property Municipality() As CALNENIX.API.Core.ICode
		Property MunicipalityString() As String
		Property Quantity() As Integer
		Property StartDate() As Date
		Property EndDate() As Date
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property Language() As CALNENIX.API.Core.ICode
		Property LanguageString() As String
	End Interface

	Public Interface IUserDefinedLocalPosters
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPoster
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPoster
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPoster
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPoster) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPoster)
				
		''' <summary>
		''' Fill takes Language, PosterType and Municipality as Strings, which match the ...String
		''' properties rather than the ICode ones, followed by StartDate. Language comes first here
		''' although it is declared last on the element. Three adjacent String arguments can be
		''' swapped without a compile error, so match this order exactly.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal Language As String, ByVal PosterType As String, ByVal Municipality As String, ByVal StartDate As Date)
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMTG1000Processed with no Fill, so items enter only through
	''' CreateNew, AddNew or Add.
	''' </summary>
	Public Interface IUserDefinedMTG1000Processeds
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMTG1000Processed
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMTG1000Processed

		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMTG1000Processed
		
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMTG1000Processed) As Integer
		
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMTG1000Processed)
		
	End Interface

	''' <summary>
	''' Confirmation-text row with no customer key. EventFormat, StartDate and Language are the
	''' values its list's Fill takes.
	''' </summary>
	Public Interface IUserDefinedMeetingFormatConfirmText
		Inherits CALNENIX.API.Core.IBusinessObject
		Property EventFormat() As CALNENIX.API.Core.ICode
		Property EventFormatString() As String
		Property StartDate() As Date
		Property EndDate() As Date
		Property Language() As CALNENIX.API.Core.ICode
		Property LanguageString() As String
		Property ConfirmText() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	Public Interface IUserDefinedMeetingFormatConfirmTextList
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText)
				
		''' <summary>
		''' StartDate is DateTime here while the element declares Date. In Visual Basic both are
		''' System.DateTime, so the types agree exactly.
		''' </summary>
		Sub Fill(ByVal EventFormat As String, ByVal StartDate As DateTime, ByVal Language As String)
	End Interface

	''' <summary>
	''' Collection whose element is IUserDefinedMeetingMissingProducts, with no Fill.
	''' </summary>
	Public Interface IUserDefinedMeetingMissingProductes
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingMissingProducts
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingMissingProducts
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingMissingProducts
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingMissingProducts) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingMissingProducts)
				
	End Interface

	''' <summary>
	''' Three Integer ids, PgmId, ClassId and SchedId, lead the row, followed by a location customer
	''' pair, ClassName and a Date range.
	''' </summary>
	Public Interface IUserDefinedMeetingMissingProducts
		Inherits CALNENIX.API.Core.IBusinessObject
		
		''' <summary>
		''' These ids are Integer, not the Long used for ids such as ChangeId elsewhere, so values
		''' beyond Integer range do not fit.
		''' </summary>
		Property PgmId() As Integer
		Property ClassId() As Integer
		Property SchedId() As Integer
		Property LocMasterCustomerId() As String
		Property LocSubcustomerId() As Integer
		Property ClassName() As String
		Property StartDate() As Date
		Property EndDate() As Date
		
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Uses DateTime for every date property where neighbouring elements use Date. The two names
	''' denote the same type.
	''' </summary>
	Public Interface IUserDefinedMeetingProductConfirmText
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property ProductId() As Long
		Property StartDate() As DateTime
		Property EndDate() As DateTime
		Property ConfirmText() As String
		Property AddedBy() As String
		Property AddedOn() As DateTime
		Property ChangedBy() As String
		Property ChangedOn() As DateTime
		Property ConcurrencyId() As Long
				
	End Interface

	Public Interface IUserDefinedMeetingProductConfirmTextList
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmText
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmText
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmText
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmText) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingProductConfirmText)
				
		''' <summary>
		''' Fill takes ProductId and StartDate, the element's first two properties. EndDate is not
		''' among its parameters.
		''' </summary>
		Sub Fill(ByVal ProductId As Long, ByVal StartDate As DateTime)
	End Interface

	''' <summary>
	''' Collection whose Fill takes MasterCustomerId, SubcustomerId and ChangeId, the same three
	''' values and order as IUserDefinedCustomerUpdates.Fill.
	''' </summary>
	Public Interface IUserDefinedMemberChangees
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChanges
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChanges
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChanges
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChanges) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChanges)
				
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long)
	End Interface

	''' <summary>
	''' Member change row identified by the customer pair and ChangeId. It carries two ICode/String
	''' pairs, ChangeCode and ChangeReason, and ChangeDate and CancelAnnualDues after the audit
	''' block.
	''' </summary>
	Public Interface IUserDefinedMemberChanges
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property ChangeId() As Long
		Property ChangeCode() As CALNENIX.API.Core.ICode
		Property ChangeCodeString() As String
		Property ChangeReason() As CALNENIX.API.Core.ICode
		Property ChangeReasonString() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property ChangeDate() As Date
		''' <summary>
		''' CancelAnnualDues is Decimal, the type every money-like amount here uses.
		''' </summary>
		Property CancelAnnualDues() As Decimal
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMembershipDuesHistory rows.
	''' </summary>
	Public Interface IUserDefinedMembershipDuesHistories
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipDuesHistory
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipDuesHistory
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipDuesHistory
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipDuesHistory) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipDuesHistory)
				
		''' <summary>
		''' RateCode is passed as a String, matching RateCodeString rather than the ICode RateCode
		''' property, together with StartDate.
		''' </summary>
		Sub Fill(ByVal RateCode As String, ByVal StartDate As Date)
	End Interface

	''' <summary>
	''' Dues row for a rate code and date range, holding MinAmount, MaxAmount and DiscountPercent as
	''' Decimals.
	''' </summary>
	Public Interface IUserDefinedMembershipDuesHistory
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property RateCode() As CALNENIX.API.Core.ICode
		Property RateCodeString() As String
		Property StartDate() As Date
		''' <summary>
		''' EndDate is a non-nullable Date, so an open-ended range cannot be expressed as
		''' Nothing-as-null through this property. Assigning Nothing gives DateTime.MinValue.
		''' </summary>
		Property EndDate() As Date
		Property MinAmount() As Decimal
		Property MaxAmount() As Decimal
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property DiscountPercent() As Decimal
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMembershipMemberHistory rows.
	''' </summary>
	Public Interface IUserDefinedMembershipMemberHistories
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipMemberHistory
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipMemberHistory
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipMemberHistory
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipMemberHistory) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMembershipMemberHistory)
				
		''' <summary>
		''' YearReporting is Decimal, matching the property, while Office and MonthReporting are
		''' Strings matching the ...String properties. An Integer year passed here widens to Decimal
		''' implicitly.
		''' </summary>
		Sub Fill(ByVal Office As String, ByVal YearReporting As Decimal, ByVal MonthReporting As String)
	End Interface

	''' <summary>
	''' Monthly row of Integer actual and target counts for new, cancelled and aggregate membership,
	''' with annualized dues as Decimal.
	''' </summary>
	Public Interface IUserDefinedMembershipMemberHistory
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property Office() As CALNENIX.API.Core.ICode
		Property OfficeString() As String
		Property YearReporting() As Decimal
		Property MonthReporting() As CALNENIX.API.Core.ICode
		Property MonthReportingString() As String
		Property NewMonthlyCnt() As Integer
		Property NewMonthlyTargetCnt() As Integer
		Property CancelledMonthlyCnt() As Integer
		Property CancelledMonthlyTargetCnt() As Integer
		Property MembershipActualAggregate() As Integer
		Property MembershipTargetAggregate() As Integer
		Property Note() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property NewAnnualizedDues() As Decimal
		Property CancelledAnnualizedDues() As Decimal
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMmCaseTypes rows.
	''' </summary>
	Public Interface IUserDefinedMmCaseTypees
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes)
				
		''' <summary>
		''' Both arguments are Strings, and CaseType corresponds to CaseTypeString on the element.
		''' Because ServiceCode and CaseType share a type, swapping them still compiles.
		''' </summary>
		Sub Fill(ByVal ServiceCode As String, ByVal CaseType As String)
	End Interface

	''' <summary>
	''' Case-type row: a plain String ServiceCode plus a CaseType ICode/String pair and the audit
	''' block.
	''' </summary>
	Public Interface IUserDefinedMmCaseTypes
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property ServiceCode() As String
		Property CaseType() As CALNENIX.API.Core.ICode
		Property CaseTypeString() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMmLibrarySvcCodes rows.
	''' </summary>
	Public Interface IUserDefinedMmLibrarySvcCodees
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes)

		''' <summary>
		''' Library comes first, as on the element. Both arguments are Strings, so their order
		''' matters at each call site.
		''' </summary>
		Sub Fill(ByVal Library As String, ByVal ServiceCode As String)
	End Interface

	''' <summary>
	''' Links a Library code to a ServiceCode. ServiceCodeDescription is declared after the audit
	''' block.
	''' </summary>
	Public Interface IUserDefinedMmLibrarySvcCodes
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property Library() As CALNENIX.API.Core.ICode
		Property LibraryString() As String
		Property ServiceCode() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property ServiceCodeDescription() As String
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMmMatterCaseTypes rows.
	''' </summary>
	Public Interface IUserDefinedMmMatterCaseTypees
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMatterCaseTypes
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMatterCaseTypes
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMatterCaseTypes
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMatterCaseTypes) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMatterCaseTypes)
				
		''' <summary>
		''' The first three arguments are the same values IUserDefinedMmMemberMatteres.Fill takes,
		''' with CaseType added as a String.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal MatterId As Long, ByVal CaseType As String)
	End Interface

	''' <summary>
	''' Case type attached to a matter, identified by the customer pair and MatterId.
	''' </summary>
	Public Interface IUserDefinedMmMatterCaseTypes
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property MatterId() As Long
		Property CaseType() As CALNENIX.API.Core.ICode
		Property CaseTypeString() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Collection of IUserDefinedMmMemberMatters rows.
	''' </summary>
	Public Interface IUserDefinedMmMemberMatteres
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatters
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatters
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatters
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatters) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatters)
				
		''' <summary>
		''' Three-value key matching the element's first three properties.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal MatterId As Long)
	End Interface

	''' <summary>
	''' Matter row. It holds six ICode/String pairs (StaffDept, StaffSubscriptionDept, StaffOffice,
	''' State, DocumentLibrary, Status), free-text party fields, an open and a close date, and two
	''' Booleans, HardCopyExists and LitigationHold.
	''' </summary>
	Public Interface IUserDefinedMmMemberMatters
		Inherits CALNENIX.API.Core.IBusinessObject
		
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property MatterId() As Long
		Property CaseName() As String
		Property StaffLogin() As String
		Property StaffDept() As CALNENIX.API.Core.ICode
		Property StaffDeptString() As String
		Property StaffSubscriptionDept() As CALNENIX.API.Core.ICode
		Property StaffSubscriptionDeptString() As String
		Property StaffOffice() As CALNENIX.API.Core.ICode
		Property StaffOfficeString() As String
		Property ServiceCode() As String
		Property MemberContact() As String
		Property OpposingCounsel() As String
		Property LaborUnion() As String
		Property State() As CALNENIX.API.Core.ICode
		Property StateString() As String
		Property DateOpened() As Date
		''' <summary>
		''' DateClosed is a non-nullable Date, so a matter with no close date still returns some
		''' Date value and cannot return Nothing as null.
		''' </summary>
		Property DateClosed() As Date
		Property DocumentLibrary() As CALNENIX.API.Core.ICode
		Property DocumentLibraryString() As String
		Property HardCopyExists() As Boolean
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property CustomerLabelName() As String
		Property Status() As CALNENIX.API.Core.ICode
		Property StatusString() As String
		Property LitigationHold() As Boolean
	End Interface

	''' <summary>
	''' Read-only view row. Its list's Fill takes its first three properties:
	''' CustomerSegmentControlId, OrganizationId and OrganizationUnitId.
	''' </summary>
	Public Interface IUserDefinedObnoraCensusWebCustomerSegmentControlView
		Inherits CALNENIX.API.Core.IBusinessObject
		
		ReadOnly Property CustomerSegmentControlId() As Long
		ReadOnly Property OrganizationId() As String
		ReadOnly Property OrganizationUnitId() As String
		ReadOnly Property SegmentRuleCode() As String
		ReadOnly Property SegmentQualifier1() As String
		ReadOnly Property SegmentQualifier2() As String
		ReadOnly Property SegmentDescription() As String
		ReadOnly Property LabelName() As String
		ReadOnly Property SegmentOwnerMasterCustomerId() As String
		ReadOnly Property SegmentOwnerSubcustomerId() As Integer
		ReadOnly Property ReadOnlyFlag() As Boolean
		''' <summary>
		''' The Can...Flag properties and ReadOnlyFlag are Booleans exposed only for reading, so
		''' this interface gives no way to change them.
		''' </summary>
		ReadOnly Property CanAddMemberFlag() As Boolean
		ReadOnly Property CanRemoveMemberFlag() As Boolean
		ReadOnly Property CanPlaceOrderFlag() As Boolean
		ReadOnly Property CanEditSegmentOwnerFlag() As Boolean
		ReadOnly Property MasterCustomerId() As String
		ReadOnly Property SubcustomerId() As Integer
		ReadOnly Property CanAssignGroupManagerFlag() As Boolean
		''' <summary>
		''' IsSubsidiary is a String, not a Boolean like the flags above it, so callers must compare
		''' it as text.
		''' </summary>
		ReadOnly Property IsSubsidiary() As String
		ReadOnly Property ParentCompanyMasterCustomerId() As String
		ReadOnly Property SegmentUniqueIdentifier() As String
	End Interface

	''' <summary>
	''' Collection of the segment-control view. Its items expose only getters, so whatever is added
	''' through AddNew or Add cannot be edited through the element interface.
	''' </summary>
	Public Interface IUserDefinedObnoraCensusWebCustomerSegmentControlViewList
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraCensusWebCustomerSegmentControlView)
				
		''' <summary>
		''' One Long followed by two Strings, in the element's declaration order. OrganizationId and
		''' OrganizationUnitId can be swapped without a compile error.
		''' </summary>
		Sub Fill(ByVal CustomerSegmentControlId As Long, ByVal OrganizationId As String, ByVal OrganizationUnitId As String)
	End Interface

	''' <summary>
	''' Collection of IUserDefinedObnoraViewPelvinexActivities rows.
	''' </summary>
	Public Interface IUserDefinedObnoraViewPelvinexActivitiees
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities)
				
		''' <summary>
		''' PlanId and CustomerActivityId are both Long, so their order matters at each call site.
		''' </summary>
		Sub Fill(ByVal PlanId As Long, ByVal CustomerActivityId As Long)
	End Interface

	''' <summary>
	''' As with the other Obnora views, every member is ReadOnly. PlanId and CustomerActivityId are
	''' the two values the list's Fill takes.
	''' </summary>
	Public Interface IUserDefinedObnoraViewPelvinexActivities
		Inherits CALNENIX.API.Core.IBusinessObject
		
		ReadOnly Property PlanId() As Long
		ReadOnly Property CustomerActivityId() As Long
		ReadOnly Property MasterCustomerId() As String
		ReadOnly Property SubcustomerId() As Integer
		ReadOnly Property ActivityText() As String
		ReadOnly Property Topic() As String
		ReadOnly Property Subject() As String
		''' <summary>
		''' ActivityDate is a String rather than a Date, so any date comparison needs the caller to
		''' parse it first.
		''' </summary>
		ReadOnly Property ActivityDate() As String
		ReadOnly Property ResolvedFlag() As Boolean
	End Interface

	''' <summary>
	''' Read-only audit view. AuditId and PlanId come first and are the pair its list's Fill takes.
	''' PlanMonth and PlanYear are Strings, and TotalPrice is Decimal.
	''' </summary>
	Public Interface IUserDefinedObnoraViewPelvinexAuditinfo
		Inherits CALNENIX.API.Core.IBusinessObject
		
		ReadOnly Property AuditId() As Long
		ReadOnly Property PlanId() As Long
		ReadOnly Property PlanDescription() As String
		ReadOnly Property PlanMonth() As String
		ReadOnly Property PlanYear() As String
		ReadOnly Property CustomerMasterCustomerId() As String
		ReadOnly Property CustomerName() As String
		ReadOnly Property ContactMasterCustomerId() As String
		ReadOnly Property ContactName() As String
		ReadOnly Property ContactFormattedAddress() As String
		ReadOnly Property PlanStaffName() As String
		ReadOnly Property TotalPrice() As Decimal
		ReadOnly Property City() As String
		ReadOnly Property State() As String
		''' <summary>
		''' Member and Subsidiary are Strings, like IsSubsidiary on the segment-control view, not
		''' Booleans.
		''' </summary>
		ReadOnly Property Member() As String
		ReadOnly Property Subsidiary() As String
	End Interface

	''' <summary>
	''' Collection of IUserDefinedObnoraViewPelvinexAuditinfo rows.
	''' </summary>
	Public Interface IUserDefinedObnoraViewPelvinexAuditinfos
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexAuditinfo
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexAuditinfo
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexAuditinfo
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexAuditinfo) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexAuditinfo)
				
		''' <summary>
		''' AuditId comes before PlanId, matching the element's order. Both are Long, so swapping
		''' them compiles silently.
		''' </summary>
		Sub Fill(ByVal AuditId As Long, ByVal PlanId As Long)
	End Interface

	''' <summary>
	''' Collection whose Fill needs only the customer pair, the shortest identifier set of any
	''' customer-keyed Fill here.
	''' </summary>
	Public Interface IUserDefinedObnoraViewPelvinexCustomeraapes
		Inherits CALNENIX.API.Core.IBusinessObjectCollection
		
		Default ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraaps
		
		Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraaps
		
		Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraaps
				
		Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraaps) As Integer
				
		Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraaps)
				
		''' <summary>
		''' A String and an Integer, the same first two values every customer-keyed Fill in this
		''' namespace begins with.
		''' </summary>
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer)
	End Interface
	
End Namespace
