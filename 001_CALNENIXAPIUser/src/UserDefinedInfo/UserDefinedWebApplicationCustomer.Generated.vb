' Maps a customer's web-application record onto a generic business object. Every property reads
' and writes a named field through the inherited Getter and Setter, so storage and any bookkeeping
' on change stay in BusinessObject. Code-valued fields come in pairs: an ICode property, and a
' String companion that shows the code text and turns a string back into a code object through the
' current value's List. Three read-only bindable properties return child collections that Getter
' also fetches by name. Each constructor with parameters hands its arguments straight to the
' matching base constructor.
Option Strict On
Option Explicit On 

Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

''' <summary>
''' The serialization constructor below, taking SerializationInfo and StreamingContext, has the
''' signature .NET serialization looks for when it rebuilds an ISerializable type. It forwards both
''' arguments to the base, so the field values restored there become the values the properties read.
''' </summary>
<System.Serializable()> _
Public Class UserDefinedWebApplicationCustomer
  Inherits BusinessObject
  Implements IUserDefinedWebApplicationCustomer

#Region " Constructors "

    ''' <summary>
    ''' No MyBase.New call is written here, so VB implicitly calls the base parameterless
    ''' constructor. The object starts with no container, row or schema supplied, only whatever
    ''' defaults the base sets.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Passes Nothing as the row, so the object joins the container without an existing DataRow
        ' to read from.
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        ' Wraps an existing DataRow from the container, so the getters read that row's values
        ' through the base.
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        ' Builds the object from a schema alone, with no container or row.
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Called during deserialization; all restored state is handled by the base.
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Business Properties "

  ''' <summary>
  ''' The key "ApplicationType" is shared with ApplicationTypeString, so both properties view and
  ''' change the same stored value.
  ''' </summary>
  Public Overridable Property ApplicationType() As ICode _
      Implements IUserDefinedWebApplicationCustomer.ApplicationType
    Get
        ' CType of Nothing to an interface type gives Nothing. Under Option Strict, a stored
        ' object that does not implement ICode raises InvalidCastException.
        Return CType(Getter("ApplicationType"), ICode)
    End Get
    Set(ByVal Value As ICode)
        ' Stores the code object itself, not its text; the String companion derives the text on
        ' each read.
        Setter("ApplicationType", Value)
    End Set
  End Property

  Public Overridable Property ApplicationTypeString() As String _
      Implements IUserDefinedWebApplicationCustomer.ApplicationTypeString
    Get
        ' Reads the field directly rather than through Me.ApplicationType, so an override of
        ' ApplicationType does not change what this getter reports.
        Dim tmp As ICode
        tmp = CType(Getter("ApplicationType"), ICode)
        ' An unset code yields String.Empty instead of Nothing. Callers therefore see "" both for
        ' no value and for a code whose text is empty.
        If tmp Is Nothing Then
            Return String.Empty
        Else
            Return tmp.Code
        End If
    End Get
    Set(ByVal Value As String)
        ' The lookup list comes from the code currently assigned, so this setter needs
        ' ApplicationType to be non-Nothing first. If it is Nothing, .List raises
        ' NullReferenceException. The result is assigned through the overridable ApplicationType
        ' property, not through Setter, so overrides see the change.
        Me.ApplicationType = Me.ApplicationType.List.Item(Value).ToCodeObject
    End Set
  End Property

	Public Overridable Property Name() As String _
			Implements IUserDefinedWebApplicationCustomer.Name
		Get
    		' CType(Nothing, String) is Nothing, so an unset Name comes back as Nothing, not "".
    		Return CType(Getter("Name"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("Name", Value)
		End Set
	End Property

	Public Overridable Property BusinessNature() As String _
			Implements IUserDefinedWebApplicationCustomer.BusinessNature
		Get
    		Return CType(Getter("BusinessNature"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("BusinessNature", Value)
		End Set
	End Property

  Public Overridable Property EmployerType() As ICode _
      Implements IUserDefinedWebApplicationCustomer.EmployerType
    Get
        Return CType(Getter("EmployerType"), ICode)
    End Get
    Set(ByVal Value As ICode)
        ' Same storage scheme as ApplicationType, keyed "EmployerType".
        Setter("EmployerType", Value)
    End Set
  End Property

  Public Overridable Property EmployerTypeString() As String _
      Implements IUserDefinedWebApplicationCustomer.EmployerTypeString
    Get
        Dim tmp As ICode
        tmp = CType(Getter("EmployerType"), ICode)
        If tmp Is Nothing Then
            Return String.Empty
        Else
            Return tmp.Code
        End If
    End Get
    Set(ByVal Value As String)
        ' Resolves the string against the list of the current EmployerType. It therefore throws
        ' NullReferenceException until some EmployerType has been assigned.
        Me.EmployerType = Me.EmployerType.List.Item(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property IndustryCode() As ICode _
      Implements IUserDefinedWebApplicationCustomer.IndustryCode
    Get
        Return CType(Getter("IndustryCode"), ICode)
    End Get
    Set(ByVal Value As ICode)
        Setter("IndustryCode", Value)
    End Set
  End Property

  Public Overridable Property IndustryCodeString() As String _
      Implements IUserDefinedWebApplicationCustomer.IndustryCodeString
    Get
        Dim tmp As ICode
        tmp = CType(Getter("IndustryCode"), ICode)
        If tmp Is Nothing Then
            Return String.Empty
        Else
            Return tmp.Code
        End If
    End Get
    Set(ByVal Value As String)
        ' Same list-based lookup as the other code setters. It depends on IndustryCode already
        ' holding a code.
        Me.IndustryCode = Me.IndustryCode.List.Item(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property NaicsCode() As ICode _
      Implements IUserDefinedWebApplicationCustomer.NaicsCode
    Get
        Return CType(Getter("NaicsCode"), ICode)
    End Get
    Set(ByVal Value As ICode)
        Setter("NaicsCode", Value)
    End Set
  End Property

  Public Overridable Property NaicsCodeString() As String _
      Implements IUserDefinedWebApplicationCustomer.NaicsCodeString
    Get
        Dim tmp As ICode
        tmp = CType(Getter("NaicsCode"), ICode)
        If tmp Is Nothing Then
            Return String.Empty
        Else
            Return tmp.Code
        End If
    End Get
    Set(ByVal Value As String)
        ' Depends on NaicsCode already holding a code, because its List supplies the lookup.
        Me.NaicsCode = Me.NaicsCode.List.Item(Value).ToCodeObject
    End Set
  End Property

	Public Overridable Property GovtContactFlag() As Boolean _
			Implements IUserDefinedWebApplicationCustomer.GovtContactFlag
		Get
    		' A Nothing from Getter converts to False. A DBNull.Value would instead raise
    		' InvalidCastException during CType.
    		Return CType(Getter("GovtContactFlag"), Boolean)
		End Get
		Set(ByVal Value As Boolean)
    		Setter("GovtContactFlag", Value)
		End Set
	End Property

	Public Overridable Property MembershipEmployeeCount() As Integer _
			Implements IUserDefinedWebApplicationCustomer.MembershipEmployeeCount
		Get
    		' CType converts numerically from other boxed number types, and may throw
    		' OverflowException. For example, a boxed Long of 3000000000 cannot fit in an Integer.
    		' A Nothing value becomes 0.
    		Return CType(Getter("MembershipEmployeeCount"), Integer)
		End Get
		Set(ByVal Value As Integer)
    		Setter("MembershipEmployeeCount", Value)
		End Set
	End Property

	Public Overridable Property TotalEmployeeCount() As Integer _
			Implements IUserDefinedWebApplicationCustomer.TotalEmployeeCount
		Get
    		' Same conversion rules as MembershipEmployeeCount. Nothing or a missing value both
    		' become 0, so 0 does not tell you whether the field was set.
    		Return CType(Getter("TotalEmployeeCount"), Integer)
		End Get
		Set(ByVal Value As Integer)
    		Setter("TotalEmployeeCount", Value)
		End Set
	End Property

	Public Overridable Property ReasonForJoining() As String _
			Implements IUserDefinedWebApplicationCustomer.ReasonForJoining
		Get
    		Return CType(Getter("ReasonForJoining"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("ReasonForJoining", Value)
		End Set
	End Property

  Public Overridable Property ReferralSource() As ICode _
      Implements IUserDefinedWebApplicationCustomer.ReferralSource
    Get
        Return CType(Getter("ReferralSource"), ICode)
    End Get
    Set(ByVal Value As ICode)
        ' Stored as an ICode under "ReferralSource"; ReferralSourceString reads the same key.
        Setter("ReferralSource", Value)
    End Set
  End Property

  Public Overridable Property ReferralSourceString() As String _
      Implements IUserDefinedWebApplicationCustomer.ReferralSourceString
    Get
        Dim tmp As ICode
        tmp = CType(Getter("ReferralSource"), ICode)
        If tmp Is Nothing Then
            Return String.Empty
        Else
            Return tmp.Code
        End If
    End Get
    Set(ByVal Value As String)
        ' Lookup relies on ReferralSource already being set, since the list is taken from the
        ' current code.
        Me.ReferralSource = Me.ReferralSource.List.Item(Value).ToCodeObject
    End Set
  End Property

	Public Overridable Property LeadSource() As String _
			Implements IUserDefinedWebApplicationCustomer.LeadSource
		Get
    		' LeadSource is plain text, unlike ReferralSource, so any string is stored with no
    		' list lookup.
    		Return CType(Getter("LeadSource"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("LeadSource", Value)
		End Set
	End Property

	Public Overridable Property PhoneMain() As String _
			Implements IUserDefinedWebApplicationCustomer.PhoneMain
		Get
    		Return CType(Getter("PhoneMain"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhoneMain", Value)
		End Set
	End Property

	Public Overridable Property PhoneTollFree() As String _
			Implements IUserDefinedWebApplicationCustomer.PhoneTollFree
		Get
    		Return CType(Getter("PhoneTollFree"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhoneTollFree", Value)
		End Set
	End Property

	Public Overridable Property Website() As String _
			Implements IUserDefinedWebApplicationCustomer.Website
		Get
    		Return CType(Getter("Website"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("Website", Value)
		End Set
	End Property

	Public Overridable Property PhysicalAddrLine1() As String _
			Implements IUserDefinedWebApplicationCustomer.PhysicalAddrLine1
		Get
    		Return CType(Getter("PhysicalAddrLine1"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhysicalAddrLine1", Value)
		End Set
	End Property

	Public Overridable Property PhysicalAddrLine2() As String _
			Implements IUserDefinedWebApplicationCustomer.PhysicalAddrLine2
		Get
    		Return CType(Getter("PhysicalAddrLine2"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhysicalAddrLine2", Value)
		End Set
	End Property

	Public Overridable Property PhysicalCity() As String _
			Implements IUserDefinedWebApplicationCustomer.PhysicalCity
		Get
    		Return CType(Getter("PhysicalCity"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhysicalCity", Value)
		End Set
	End Property

	Public Overridable Property PhysicalState() As String _
			Implements IUserDefinedWebApplicationCustomer.PhysicalState
		Get
    		Return CType(Getter("PhysicalState"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhysicalState", Value)
		End Set
	End Property

	Public Overridable Property PhysicalZip() As String _
			Implements IUserDefinedWebApplicationCustomer.PhysicalZip
		Get
    		Return CType(Getter("PhysicalZip"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("PhysicalZip", Value)
		End Set
	End Property

	Public Overridable Property MailingAddrLine1() As String _
			Implements IUserDefinedWebApplicationCustomer.MailingAddrLine1
		Get
    		Return CType(Getter("MailingAddrLine1"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("MailingAddrLine1", Value)
		End Set
	End Property

	Public Overridable Property MailingAddrLine2() As String _
			Implements IUserDefinedWebApplicationCustomer.MailingAddrLine2
		Get
    		Return CType(Getter("MailingAddrLine2"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("MailingAddrLine2", Value)
		End Set
	End Property

	Public Overridable Property MailingCity() As String _
			Implements IUserDefinedWebApplicationCustomer.MailingCity
		Get
    		Return CType(Getter("MailingCity"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("MailingCity", Value)
		End Set
	End Property

	Public Overridable Property MailingState() As String _
			Implements IUserDefinedWebApplicationCustomer.MailingState
		Get
    		Return CType(Getter("MailingState"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("MailingState", Value)
		End Set
	End Property

	Public Overridable Property MailingZip() As String _
			Implements IUserDefinedWebApplicationCustomer.MailingZip
		Get
    		Return CType(Getter("MailingZip"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("MailingZip", Value)
		End Set
	End Property

	Public Overridable Property TermsAcceptedFlag() As Boolean _
			Implements IUserDefinedWebApplicationCustomer.TermsAcceptedFlag
		Get
    		' Converts the same way as GovtContactFlag: a Nothing value reads as False.
    		Return CType(Getter("TermsAcceptedFlag"), Boolean)
		End Get
		Set(ByVal Value As Boolean)
    		Setter("TermsAcceptedFlag", Value)
		End Set
	End Property

	Public Overridable Property SignedBy() As String _
			Implements IUserDefinedWebApplicationCustomer.SignedBy
		Get
    		Return CType(Getter("SignedBy"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("SignedBy", Value)
		End Set
	End Property

	Public Overridable Property SignedDate() As DateTime _
			Implements IUserDefinedWebApplicationCustomer.SignedDate
		Get
    		' A Nothing value converts to DateTime.MinValue. Code that checks for "not signed" has
    		' to test for MinValue, because the property never returns Nothing.
    		Return CType(Getter("SignedDate"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
    		Setter("SignedDate", Value)
		End Set
	End Property

	Public Overridable Property AddedBy() As String _
			Implements IUserDefinedWebApplicationCustomer.AddedBy
		Get
    		Return CType(Getter("AddedBy"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("AddedBy", Value)
		End Set
	End Property

	Public Overridable Property AddedOn() As DateTime _
			Implements IUserDefinedWebApplicationCustomer.AddedOn
		Get
    		' Same DateTime conversion: an unset AddedOn reads as DateTime.MinValue.
    		Return CType(Getter("AddedOn"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
    		Setter("AddedOn", Value)
		End Set
	End Property

	Public Overridable Property ChangedBy() As String _
			Implements IUserDefinedWebApplicationCustomer.ChangedBy
		Get
    		Return CType(Getter("ChangedBy"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("ChangedBy", Value)
		End Set
	End Property

	Public Overridable Property ChangedOn() As DateTime _
			Implements IUserDefinedWebApplicationCustomer.ChangedOn
		Get
    		Return CType(Getter("ChangedOn"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
    		Setter("ChangedOn", Value)
		End Set
	End Property

	Public Overridable Property ConcurrencyId() As Int64 _
			Implements IUserDefinedWebApplicationCustomer.ConcurrencyId
		Get
    		' Read as Int64. A Nothing value gives 0, and a boxed Integer widens without loss.
    		Return CType(Getter("ConcurrencyId"), Int64)
		End Get
		Set(ByVal Value As Int64)
    		Setter("ConcurrencyId", Value)
		End Set
	End Property

	Public Overridable Property StatesConcat() As String _
			Implements IUserDefinedWebApplicationCustomer.StatesConcat
		Get
    		Return CType(Getter("StatesConcat"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("StatesConcat", Value)
		End Set
	End Property

	Public Overridable Property CustomerId() As Int64 _
			Implements IUserDefinedWebApplicationCustomer.CustomerId
		Get
    		' Int64 like ConcurrencyId. An unset value reads as 0, which callers cannot tell apart
    		' from a stored 0.
    		Return CType(Getter("CustomerId"), Int64)
		End Get
		Set(ByVal Value As Int64)
    		Setter("CustomerId", Value)
		End Set
	End Property

	Public Overridable Property SignedConfirmedDate() As DateTime _
			Implements IUserDefinedWebApplicationCustomer.SignedConfirmedDate
		Get
    		' Same rule as SignedDate: Nothing reads as DateTime.MinValue.
    		Return CType(Getter("SignedConfirmedDate"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
    		Setter("SignedConfirmedDate", Value)
		End Set
	End Property

	Public Overridable Property DuesAmount() As Decimal _
			Implements IUserDefinedWebApplicationCustomer.DuesAmount
		Get
    		' Decimal conversion accepts other boxed numeric types. A Nothing value reads as 0D.
    		Return CType(Getter("DuesAmount"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
    		Setter("DuesAmount", Value)
		End Set
	End Property

	Public Overridable Property ContactFirstName() As String _
			Implements IUserDefinedWebApplicationCustomer.ContactFirstName
		Get
    		Return CType(Getter("ContactFirstName"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("ContactFirstName", Value)
		End Set
	End Property

	Public Overridable Property ContactLastName() As String _
			Implements IUserDefinedWebApplicationCustomer.ContactLastName
		Get
    		Return CType(Getter("ContactLastName"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("ContactLastName", Value)
		End Set
	End Property

	Public Overridable Property Notes() As String _
			Implements IUserDefinedWebApplicationCustomer.Notes
		Get
    		Return CType(Getter("Notes"), String)
		End Get
		Set(ByVal Value As String)
    		Setter("Notes", Value)
		End Set
	End Property

#End Region

#Region " Business Methods "

	''' <summary>
	''' Bindable(True) exposes the collection to data-binding tools. There is no setter, so callers
	''' change the contents of the returned collection and cannot replace the collection itself.
	''' </summary>
	<System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedWebApplicationContacts() As IUserDefinedWebApplicationContacts
		Get
			' Fetched by name through Getter, like the scalar fields. If the stored object does
			' not implement IUserDefinedWebApplicationContacts, the cast throws.
			Return CType(Getter("UserDefinedWebApplicationContacts"), IUserDefinedWebApplicationContacts)
		End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedWebApplicationPeoples() As IUserDefinedWebApplicationPeoples
		Get
			' Same name-keyed fetch and cast as the contacts collection, returning
			' IUserDefinedWebApplicationPeoples.
			Return CType(Getter("UserDefinedWebApplicationPeoples"), IUserDefinedWebApplicationPeoples)
		End Get
	End Property

	<System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedWebApplicationUnions() As IUserDefinedWebApplicationUnions
		Get
			' Same pattern for the third child collection, cast to
			' IUserDefinedWebApplicationUnions.
			Return CType(Getter("UserDefinedWebApplicationUnions"), IUserDefinedWebApplicationUnions)
		End Get
	End Property

#End Region

End Class

End Namespace
