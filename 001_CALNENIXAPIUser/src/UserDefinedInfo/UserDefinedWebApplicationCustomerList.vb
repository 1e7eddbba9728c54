' Declares a web application customer row with coded classifications, employee counts, phones,
' physical and mailing addresses, terms acceptance with signer and dates, dues and a contact name.
' It also declares a typed list whose Fill loads by CustomerId alone. The same Long CustomerId is
' the first Fill argument on the contact, people and union lists, so all of these rows can be read
' for one customer.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationCustomer
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property ApplicationType() As CALNENIX.API.Core.ICode 	
	''' <summary>
	''' Each coded field (ApplicationType, EmployerType, IndustryCode, NaicsCode and ReferralSource)
	''' comes as an ICode with a String twin, whereas LeadSource is only a plain String.
	''' </summary>
	Property ApplicationTypeString() As String 	
	Property Name() As String 	
	Property BusinessNature() As String 	
	Property EmployerType() As CALNENIX.API.Core.ICode 	
	Property EmployerTypeString() As String 	
	Property IndustryCode() As CALNENIX.API.Core.ICode 	
	Property IndustryCodeString() As String 	
	Property NaicsCode() As CALNENIX.API.Core.ICode 	
	Property NaicsCodeString() As String 	
	Property GovtContactFlag() As Boolean 	
	''' <summary>
	''' These are two separate Integer counts, and no rule between the membership count and the
	''' total count is set here.
	''' </summary>
	Property MembershipEmployeeCount() As Integer 	
	Property TotalEmployeeCount() As Integer 	
	Property ReasonForJoining() As String 	
	Property ReferralSource() As CALNENIX.API.Core.ICode 	
	Property ReferralSourceString() As String 	
	Property LeadSource() As String 	
	Property PhoneMain() As String 	
	Property PhoneTollFree() As String 	
	Property Website() As String 	
	Property PhysicalAddrLine1() As String 	
	Property PhysicalAddrLine2() As String 	
	Property PhysicalCity() As String 	
	Property PhysicalState() As String 	
	Property PhysicalZip() As String 	
	''' <summary>
	''' The mailing address repeats the physical address fields one for one, and the two share no
	''' common type.
	''' </summary>
	Property MailingAddrLine1() As String 	
	Property MailingAddrLine2() As String 	
	Property MailingCity() As String 	
	Property MailingState() As String 	
	Property MailingZip() As String 	
	Property TermsAcceptedFlag() As Boolean 	
	Property SignedBy() As String 	
	Property SignedDate() As Date 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 	
	Property StatesConcat() As String 	
	Property CustomerId() As Long 	
	Property SignedConfirmedDate() As Date 	
	Property DuesAmount() As Decimal 	
	Property ContactFirstName() As String 	
	Property ContactLastName() As String 	
	Property Notes() As String 	
	
End Interface
Partial Public Interface IUserDefinedWebApplicationCustomers
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationCustomer 
    Function CreateNew() As IUserDefinedWebApplicationCustomer 
    Function AddNew() As IUserDefinedWebApplicationCustomer 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationCustomer ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationCustomer )
    Overloads Sub Fill(ByVal CustomerId As Long)
End Interface
End Namespace
