' Presents one plan record as a typed business object on top of the base class's storage, which is
' keyed by strings. Each scalar property reads through Getter and writes through Setter, using a
' key spelled like the property itself, and converts the returned Object with CType. Five code
' fields (Status, PriceLevel, Month, PlanType, PlanSpecificType) each come as an ICode property
' paired with a String companion. The companion's getter returns the code text, and its setter
' finds a new code object in the list attached to the current value. Related child sets, from
' audits through several view collections, are read-only and bindable, so callers obtain them and
' never assign them. Every constructor hands its arguments straight to the matching base
' constructor, so this class holds no state of its own.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo


'''<summary>
'''Business object class <c>UserDefinedPelvinexPlan</c>
'''</summary>
<Serializable()> _
Public Class UserDefinedPelvinexPlan
    Inherits BusinessObject
    Implements IUserDefinedPelvinexPlan


    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ctor1"]/*'/>
    Public Sub New()
        ' Nothing is set here, so what each property returns before its first Setter call depends
        ' entirely on the base class's initial state.
        MyBase.New()
    End Sub

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ctor2"]/*'/>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Calls the same base constructor as the Container/Row overload below, with Nothing as the
        ' row, so New(c) behaves exactly like New(c, Nothing).
        MyBase.New(Container, Nothing)
    End Sub


    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ctor4"]/*'/>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        ' Container and Row reach the base untouched. Nothing in this class maps Row columns to
        ' the keys used by the properties below.
        MyBase.New(Container, Row)
    End Sub

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ctor5"]/*'/>
    Public Sub New(ByVal Schema As ISchema)
        ' Builds the object from a schema alone, with no owning container and no row, and forwards
        ' that schema unchanged.
        MyBase.New(Schema)
    End Sub

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ctor4"]/*'/>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' .NET formatters that use ISerializable look for a constructor with exactly this
        ' parameter list. Changing its types or removing it would break that deserialization path.
        ' Both arguments go to the base unchanged.
        MyBase.New(info, context)
    End Sub


    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.MasterCustomerId"]/*'/>
    Public Overridable Property MasterCustomerId As String Implements IUserDefinedPelvinexPlan.MasterCustomerId
        Get
            ' Every scalar getter follows the same two steps: fetch an Object by key, then CType
            ' it to the declared type. For String, a Nothing result stays Nothing, so callers must
            ' null-check MasterCustomerId before calling methods on it.
            Return CType(Me.Getter("MasterCustomerId"), String)
        End Get
        Set(ByVal value As String)
            ' The key string here must match the getter's key character for character. A typo in
            ' either one would write to a key the other never reads, and the compiler cannot catch
            ' it because both are plain string literals.
            Me.Setter("MasterCustomerId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SubcustomerId"]/*'/>
    Public Overridable Property SubcustomerId As Integer Implements IUserDefinedPelvinexPlan.SubcustomerId
        Get
            ' CType(Nothing, Integer) yields 0, so an absent SubcustomerId reads as 0 and cannot
            ' be told apart from a stored 0.
            Return CType(Me.Getter("SubcustomerId"), Integer)
        End Get
        Set(ByVal value As Integer)
            ' The Integer is boxed into an Object on its way into Setter. Reading it back depends
            ' on the CType in the getter.
            Me.Setter("SubcustomerId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanId"]/*'/>
    Public Overridable Property PlanId As Long Implements IUserDefinedPelvinexPlan.PlanId
        Get
            ' If the stored Object is not convertible to Long, for example a non-numeric string,
            ' CType throws InvalidCastException instead of returning a default.
            Return CType(Me.Getter("PlanId"), Long)
        End Get
        Set(ByVal value As Long)
            Me.Setter("PlanId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ContactMasterCustomerId"]/*'/>
    Public Overridable Property ContactMasterCustomerId As String Implements IUserDefinedPelvinexPlan.ContactMasterCustomerId
        Get
            ' This pair and MasterCustomerId/SubcustomerId live under separate keys, so changing
            ' one pair never updates the other.
            Return CType(Me.Getter("ContactMasterCustomerId"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("ContactMasterCustomerId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ContactSubcustomerId"]/*'/>
    Public Overridable Property ContactSubcustomerId As Integer Implements IUserDefinedPelvinexPlan.ContactSubcustomerId
        Get
            ' Like SubcustomerId, returns 0 when the key holds Nothing.
            Return CType(Me.Getter("ContactSubcustomerId"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me.Setter("ContactSubcustomerId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ContactAddressId"]/*'/>
    Public Overridable Property ContactAddressId As Long Implements IUserDefinedPelvinexPlan.ContactAddressId
        Get
            ' ContactAddressId is a Long, unlike the Integer subcustomer ids. Values above
            ' Integer.MaxValue (2,147,483,647) fit here but would not fit in those fields.
            Return CType(Me.Getter("ContactAddressId"), Long)
        End Get
        Set(ByVal value As Long)
            Me.Setter("ContactAddressId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ContactEmail"]/*'/>
    Public Overridable Property ContactEmail As String Implements IUserDefinedPelvinexPlan.ContactEmail
        Get
            ' The value comes back exactly as stored. This class applies no format check on read
            ' or write, so empty or Nothing is accepted.
            Return CType(Me.Getter("ContactEmail"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("ContactEmail", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ContactPhone"]/*'/>
    Public Overridable Property ContactPhone As String Implements IUserDefinedPelvinexPlan.ContactPhone
        Get
            ' Stored and returned verbatim, as with ContactEmail. No normalising of separators or
            ' spacing happens here.
            Return CType(Me.Getter("ContactPhone"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("ContactPhone", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.Year"]/*'/>
    Public Overridable Property Year As String Implements IUserDefinedPelvinexPlan.Year
        Get
            ' Year is text, so any comparison is string-based: "10" sorts before "9". Callers who
            ' need numeric behaviour must parse it themselves.
            Return CType(Me.Getter("Year"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("Year", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.EmployeeCount"]/*'/>
    Public Overridable Property EmployeeCount As Integer Implements IUserDefinedPelvinexPlan.EmployeeCount
        Get
            ' EmployeeCount is stored as given. Negative values are not rejected by this property.
            Return CType(Me.Getter("EmployeeCount"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me.Setter("EmployeeCount", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.Status"]/*'/>
    Public Overridable Property Status As ICode Implements IUserDefinedPelvinexPlan.Status
        Get
            ' Returns the whole code object. The matching String property below exposes only its
            ' Code text.
            Return CType(Me.Getter("Status"), ICode)
        End Get
        Set(ByVal value As ICode)
            ' StatusString's setter writes through this property, and it is Overridable, so an
            ' override here also governs string-based writes.
            Me.Setter("Status", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.StatusString"]/*'/>
    Public Overridable Property StatusString As String Implements IUserDefinedPelvinexPlan.StatusString
        Get
            ' Reads the stored object directly with Getter rather than through the Status
            ' property. An override of Status is therefore bypassed on reads, even though writes
            ' go through it.
            Dim value As ICode = CType(Me.Getter("Status"), ICode)
            ' An unset code maps to Nothing instead of throwing, so StatusString is Nothing until
            ' Status holds a code.
            If value Is Nothing Then
                Return Nothing
            Else
                ' Example: a stored code whose Code is "ACTIVE" makes this getter return "ACTIVE".
                Return value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Looks Value up in the list attached to the current Status and turns the match into a
            ' new code object. Status must already hold an ICode, because calling List on Nothing
            ' raises NullReferenceException. A fresh object must therefore get its first status
            ' through the Status property.
            Me.Status = Me.Status.List(Value).ToCodeObject
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PriceLevel"]/*'/>
    Public Overridable Property PriceLevel As ICode Implements IUserDefinedPelvinexPlan.PriceLevel
        Get
            Return CType(Me.Getter("PriceLevel"), ICode)
        End Get
        Set(ByVal value As ICode)
            ' Replaces the entire PriceLevel code object. This setter does not touch
            ' PriceLevelAmount.
            Me.Setter("PriceLevel", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PriceLevelString"]/*'/>
    Public Overridable Property PriceLevelString As String Implements IUserDefinedPelvinexPlan.PriceLevelString
        Get
            ' Same mapping as StatusString: the code object goes in, its Code comes out, and
            ' Nothing is returned when no level is stored.
            Dim value As ICode = CType(Me.Getter("PriceLevel"), ICode)
            If value Is Nothing Then
                Return Nothing
            Else
                Return value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Uses the list carried by the current PriceLevel, so PriceLevel must be non-Nothing
            ' first. PriceLevelAmount is not updated by this setter, so a caller changing the
            ' level must also set the amount if the two have to agree.
            Me.PriceLevel = Me.PriceLevel.List(Value).ToCodeObject
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SourceOrderNumber"]/*'/>
    Public Overridable Property SourceOrderNumber As String Implements IUserDefinedPelvinexPlan.SourceOrderNumber
        Get
            ' SourceOrderNumber and ProformaOrderNumber are separate string keys, and each is kept
            ' exactly as given.
            Return CType(Me.Getter("SourceOrderNumber"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("SourceOrderNumber", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.DateDataReceived"]/*'/>
    Public Overridable Property DateDataReceived As Date Implements IUserDefinedPelvinexPlan.DateDataReceived
        Get
            ' A Date cannot be Nothing. If Getter returns Nothing, CType gives the default Date,
            ' which equals Date.MinValue. Compare against Date.MinValue to tell an unset date from
            ' a real one.
            Return CType(Me.Getter("DateDataReceived"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("DateDataReceived", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.DateDataAssigned"]/*'/>
    Public Overridable Property DateDataAssigned As Date Implements IUserDefinedPelvinexPlan.DateDataAssigned
        Get
            ' Same default rule as DateDataReceived. Nothing here requires DateDataAssigned to
            ' fall after DateDataReceived.
            Return CType(Me.Getter("DateDataAssigned"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("DateDataAssigned", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.DateExpire"]/*'/>
    Public Overridable Property DateExpire As Date Implements IUserDefinedPelvinexPlan.DateExpire
        Get
            ' DateExpire is a plain stored Date. No expiry test runs on read, so a past date comes
            ' back like any other.
            Return CType(Me.Getter("DateExpire"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("DateExpire", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.DateSent"]/*'/>
    Public Overridable Property DateSent As Date Implements IUserDefinedPelvinexPlan.DateSent
        Get
            ' Set only by callers. This class never fills DateSent in itself.
            Return CType(Me.Getter("DateSent"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("DateSent", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.DateBillingReady"]/*'/>
    Public Overridable Property DateBillingReady As Date Implements IUserDefinedPelvinexPlan.DateBillingReady
        Get
            ' Same Date.MinValue default as the other date properties when nothing is stored.
            Return CType(Me.Getter("DateBillingReady"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("DateBillingReady", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.AddedBy"]/*'/>
    Public Overridable Property AddedBy As String Implements IUserDefinedPelvinexPlan.AddedBy
        Get
            ' AddedBy has a public setter like any other field. This class does not fill it in on
            ' creation.
            Return CType(Me.Getter("AddedBy"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("AddedBy", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.AddedOn"]/*'/>
    Public Overridable Property AddedOn As Date Implements IUserDefinedPelvinexPlan.AddedOn
        Get
            ' AddedOn is not stamped automatically here. It holds whatever was last written or
            ' loaded.
            Return CType(Me.Getter("AddedOn"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("AddedOn", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ChangedBy"]/*'/>
    Public Overridable Property ChangedBy As String Implements IUserDefinedPelvinexPlan.ChangedBy
        Get
            ' ChangedBy is not refreshed when other properties change. Only an explicit write
            ' updates it.
            Return CType(Me.Getter("ChangedBy"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("ChangedBy", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ChangedOn"]/*'/>
    Public Overridable Property ChangedOn As Date Implements IUserDefinedPelvinexPlan.ChangedOn
        Get
            ' Same for ChangedOn: editing any other property leaves this value as it was.
            Return CType(Me.Getter("ChangedOn"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("ChangedOn", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ConcurrencyId"]/*'/>
    Public Overridable Property ConcurrencyId As Long Implements IUserDefinedPelvinexPlan.ConcurrencyId
        Get
            ' Read and written like any other Long. No version comparison or increment happens in
            ' this class.
            Return CType(Me.Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal value As Long)
            Me.Setter("ConcurrencyId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.Month"]/*'/>
    Public Overridable Property Month As ICode Implements IUserDefinedPelvinexPlan.Month
        Get
            ' Month is held as an ICode, not a number, so any month arithmetic needs the Code text
            ' converted by the caller.
            Return CType(Me.Getter("Month"), ICode)
        End Get
        Set(ByVal value As ICode)
            Me.Setter("Month", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.MonthString"]/*'/>
    Public Overridable Property MonthString As String Implements IUserDefinedPelvinexPlan.MonthString
        Get
            ' The third copy of the ICode-to-text mapping. It returns Nothing when no month code
            ' is stored.
            Dim value As ICode = CType(Me.Getter("Month"), ICode)
            If value Is Nothing Then
                Return Nothing
            Else
                Return value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Needs Month to already hold a code, because the replacement is found through
            ' Month.List.
            Me.Month = Me.Month.List(Value).ToCodeObject
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UpdateContactFlag"]/*'/>
    Public Overridable Property UpdateContactFlag As Boolean Implements IUserDefinedPelvinexPlan.UpdateContactFlag
        Get
            ' CType(Nothing, Boolean) is False, so an absent flag reads as False, the same as an
            ' explicit False.
            Return CType(Me.Getter("UpdateContactFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("UpdateContactFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UpdateLocationFlag"]/*'/>
    Public Overridable Property UpdateLocationFlag As Boolean Implements IUserDefinedPelvinexPlan.UpdateLocationFlag
        Get
            ' Independent of UpdateContactFlag. Each flag has its own key and neither setter
            ' affects the other.
            Return CType(Me.Getter("UpdateLocationFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("UpdateLocationFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SharenetFlag"]/*'/>
    Public Overridable Property SharenetFlag As Boolean Implements IUserDefinedPelvinexPlan.SharenetFlag
        Get
            ' SharenetFlag and SharenetCompleteFlag are separate keys. Setting one leaves the
            ' other unchanged.
            Return CType(Me.Getter("SharenetFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("SharenetFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SetupFilesFlag"]/*'/>
    Public Overridable Property SetupFilesFlag As Boolean Implements IUserDefinedPelvinexPlan.SetupFilesFlag
        Get
            ' SetupFilesFlag and SetupPhysicalFlag are stored independently, and this class does
            ' not combine them.
            Return CType(Me.Getter("SetupFilesFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("SetupFilesFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SetupPhysicalFlag"]/*'/>
    Public Overridable Property SetupPhysicalFlag As Boolean Implements IUserDefinedPelvinexPlan.SetupPhysicalFlag
        Get
            Return CType(Me.Getter("SetupPhysicalFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("SetupPhysicalFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SignedContractFlag"]/*'/>
    Public Overridable Property SignedContractFlag As Boolean Implements IUserDefinedPelvinexPlan.SignedContractFlag
        Get
            ' A plain stored flag. This property's code triggers no other field.
            Return CType(Me.Getter("SignedContractFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("SignedContractFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.NonMembershipFlag"]/*'/>
    Public Overridable Property NonMembershipFlag As Boolean Implements IUserDefinedPelvinexPlan.NonMembershipFlag
        Get
            ' Clearing NonMembershipFlag here does not zero NonMembershipPrice. The two are
            ' written separately.
            Return CType(Me.Getter("NonMembershipFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("NonMembershipFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.RushFlag"]/*'/>
    Public Overridable Property RushFlag As Boolean Implements IUserDefinedPelvinexPlan.RushFlag
        Get
            ' RushFlag and RushPrice are separate keys. Clearing the flag leaves any stored
            ' RushPrice in place.
            Return CType(Me.Getter("RushFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("RushFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PricePerEmp"]/*'/>
    Public Overridable Property PricePerEmp As Decimal Implements IUserDefinedPelvinexPlan.PricePerEmp
        Get
            ' Decimal keeps exact base-10 amounts, so a price like 0.10 stays exact, unlike with
            ' Double. An absent value reads as 0D.
            Return CType(Me.Getter("PricePerEmp"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            ' No rounding or range check is applied before the value is stored.
            Me.Setter("PricePerEmp", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.ProformaOrderNumber"]/*'/>
    Public Overridable Property ProformaOrderNumber As String Implements IUserDefinedPelvinexPlan.ProformaOrderNumber
        Get
            Return CType(Me.Getter("ProformaOrderNumber"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("ProformaOrderNumber", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SpecInvoiceDescription"]/*'/>
    Public Overridable Property SpecInvoiceDescription As String Implements IUserDefinedPelvinexPlan.SpecInvoiceDescription
        Get
            ' Free text stored verbatim. Length limits, if any, are not enforced in this class.
            Return CType(Me.Getter("SpecInvoiceDescription"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("SpecInvoiceDescription", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.RushPrice"]/*'/>
    Public Overridable Property RushPrice As Decimal Implements IUserDefinedPelvinexPlan.RushPrice
        Get
            ' Read independently of RushFlag. A non-zero price can coexist with RushFlag = False.
            Return CType(Me.Getter("RushPrice"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me.Setter("RushPrice", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.NonMembershipPrice"]/*'/>
    Public Overridable Property NonMembershipPrice As Decimal Implements IUserDefinedPelvinexPlan.NonMembershipPrice
        Get
            ' Like RushPrice, stored apart from its flag and 0D when absent.
            Return CType(Me.Getter("NonMembershipPrice"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me.Setter("NonMembershipPrice", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.StaffSpecialist"]/*'/>
    Public Overridable Property StaffSpecialist As String Implements IUserDefinedPelvinexPlan.StaffSpecialist
        Get
            ' A plain string with no code-list lookup, unlike the ICode fields.
            Return CType(Me.Getter("StaffSpecialist"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("StaffSpecialist", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanType"]/*'/>
    Public Overridable Property PlanType As ICode Implements IUserDefinedPelvinexPlan.PlanType
        Get
            ' PlanType and PlanSpecificType are independent codes. This class does not check one
            ' against the other.
            Return CType(Me.Getter("PlanType"), ICode)
        End Get
        Set(ByVal value As ICode)
            Me.Setter("PlanType", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanTypeString"]/*'/>
    Public Overridable Property PlanTypeString As String Implements IUserDefinedPelvinexPlan.PlanTypeString
        Get
            ' Returns Nothing for an unset PlanType, otherwise its Code text.
            Dim value As ICode = CType(Me.Getter("PlanType"), ICode)
            If value Is Nothing Then
                Return Nothing
            Else
                Return value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' PlanType must be non-Nothing before this setter runs, because the lookup goes
            ' through PlanType.List.
            Me.PlanType = Me.PlanType.List(Value).ToCodeObject
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanDescription"]/*'/>
    Public Overridable Property PlanDescription As String Implements IUserDefinedPelvinexPlan.PlanDescription
        Get
            ' Free-text description, separate from the PlanType code.
            Return CType(Me.Getter("PlanDescription"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("PlanDescription", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.AssignEmailSentFlag"]/*'/>
    Public Overridable Property AssignEmailSentFlag As Boolean Implements IUserDefinedPelvinexPlan.AssignEmailSentFlag
        Get
            ' Only records a flag. Setting it sends nothing from this class.
            Return CType(Me.Getter("AssignEmailSentFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("AssignEmailSentFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.AccessPlanId"]/*'/>
    Public Overridable Property AccessPlanId As Integer Implements IUserDefinedPelvinexPlan.AccessPlanId
        Get
            ' AccessPlanId is an Integer while PlanId is a Long. Copying a PlanId above
            ' Integer.MaxValue into it with CInt would throw OverflowException.
            Return CType(Me.Getter("AccessPlanId"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me.Setter("AccessPlanId", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanSpecificType"]/*'/>
    Public Overridable Property PlanSpecificType As ICode Implements IUserDefinedPelvinexPlan.PlanSpecificType
        Get
            ' Replaced as a whole code object. Its String companion below reads the stored object
            ' directly.
            Return CType(Me.Getter("PlanSpecificType"), ICode)
        End Get
        Set(ByVal value As ICode)
            Me.Setter("PlanSpecificType", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PlanSpecificTypeString"]/*'/>
    Public Overridable Property PlanSpecificTypeString As String Implements IUserDefinedPelvinexPlan.PlanSpecificTypeString
        Get
            ' Same direct Getter read as the other code strings, so an override of
            ' PlanSpecificType is bypassed here.
            Dim value As ICode = CType(Me.Getter("PlanSpecificType"), ICode)
            If value Is Nothing Then
                Return Nothing
            Else
                Return value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' PlanSpecificType must already hold a code, since its List supplies the replacement.
            Me.PlanSpecificType = Me.PlanSpecificType.List(Value).ToCodeObject
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.EngagementEmailSentFlag"]/*'/>
    Public Overridable Property EngagementEmailSentFlag As Boolean Implements IUserDefinedPelvinexPlan.EngagementEmailSentFlag
        Get
            ' A flag only, independent of AssignEmailSentFlag.
            Return CType(Me.Getter("EngagementEmailSentFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("EngagementEmailSentFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.SharenetCompleteFlag"]/*'/>
    Public Overridable Property SharenetCompleteFlag As Boolean Implements IUserDefinedPelvinexPlan.SharenetCompleteFlag
        Get
            ' Does not set SharenetFlag when turned on, and is not set by it.
            Return CType(Me.Getter("SharenetCompleteFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("SharenetCompleteFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.VerifySpecInstrFlag"]/*'/>
    Public Overridable Property VerifySpecInstrFlag As Boolean Implements IUserDefinedPelvinexPlan.VerifySpecInstrFlag
        Get
            ' A stored Boolean with the usual False default when absent.
            Return CType(Me.Getter("VerifySpecInstrFlag"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.Setter("VerifySpecInstrFlag", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.OtherAssnConcat"]/*'/>
    Public Overridable Property OtherAssnConcat As String Implements IUserDefinedPelvinexPlan.OtherAssnConcat
        Get
            ' Kept as a single string. This class does not split or join any parts of it.
            Return CType(Me.Getter("OtherAssnConcat"), String)
        End Get
        Set(ByVal value As String)
            Me.Setter("OtherAssnConcat", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.PriceLevelAmount"]/*'/>
    Public Overridable Property PriceLevelAmount As Decimal Implements IUserDefinedPelvinexPlan.PriceLevelAmount
        Get
            ' A numeric amount stored apart from the PriceLevel code. Changing either one here
            ' leaves the other unchanged.
            Return CType(Me.Getter("PriceLevelAmount"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me.Setter("PriceLevelAmount", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.OtherAssnLastUpdate"]/*'/>
    Public Overridable Property OtherAssnLastUpdate As Date Implements IUserDefinedPelvinexPlan.OtherAssnLastUpdate
        Get
            ' Not refreshed when OtherAssnConcat is written. Callers update it explicitly.
            Return CType(Me.Getter("OtherAssnLastUpdate"), Date)
        End Get
        Set(ByVal value As Date)
            Me.Setter("OtherAssnLastUpdate", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.BinderCount"]/*'/>
    Public Overridable Property BinderCount As Integer Implements IUserDefinedPelvinexPlan.BinderCount
        Get
            ' BinderCount and BinderPrice are stored separately and no total is computed here. For
            ' example, 3 binders at 12.50 give 37.50 only if the caller multiplies them.
            Return CType(Me.Getter("BinderCount"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me.Setter("BinderCount", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.BinderPrice"]/*'/>
    Public Overridable Property BinderPrice As Decimal Implements IUserDefinedPelvinexPlan.BinderPrice
        Get
            Return CType(Me.Getter("BinderPrice"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            ' Stored as given. No link to BinderCount is enforced.
            Me.Setter("BinderPrice", value)
        End Set
    End Property
    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedPelvinexAudits"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedPelvinexAudits As IUserDefinedPelvinexAudits
        Get
            ' There is no setter, so callers change the set by working on the returned collection,
            ' not by replacing it. Bindable(True) marks the property for data binding. CType here
            ' is a reference cast to the interface: Nothing passes through as Nothing, while a
            ' stored object of another type throws InvalidCastException.
            Return CType(Me.Getter("UserDefinedPelvinexAudits"), IUserDefinedPelvinexAudits)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedPelvinexIntakes"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedPelvinexIntakes As IUserDefinedPelvinexIntakes
        Get
            ' Same read-only, bindable collection pattern as UserDefinedPelvinexAudits, for intakes.
            Return CType(Me.Getter("UserDefinedPelvinexIntakes"), IUserDefinedPelvinexIntakes)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedPelvinexPlanLocations"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedPelvinexPlanLocations As IUserDefinedPelvinexPlanLocations
        Get
            ' Same read-only collection shape. The key must match the property name exactly, as
            ' with the others.
            Return CType(Me.Getter("UserDefinedPelvinexPlanLocations"), IUserDefinedPelvinexPlanLocations)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedPelvinexPlanNotes"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedPelvinexPlanNotes As IUserDefinedPelvinexPlanNotes
        Get
            ' Notes are reached only through this returned collection. There is no setter to swap
            ' it.
            Return CType(Me.Getter("UserDefinedPelvinexPlanNotes"), IUserDefinedPelvinexPlanNotes)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedPelvinexPlanStatuses"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedPelvinexPlanStatuses As IUserDefinedPelvinexPlanStatuses
        Get
            ' The status history collection, separate from the single Status code above. Editing
            ' one does not touch the other through this class.
            Return CType(Me.Getter("UserDefinedPelvinexPlanStatuses"), IUserDefinedPelvinexPlanStatuses)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedObnoraViewPelvinexActivities"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexActivities As IUserDefinedObnoraViewPelvinexActivitiees
        Get
            ' The property and its key say Activities, while the returned interface is
            ' IUserDefinedObnoraViewPelvinexActivitiees. Keep both spellings as they stand: the
            ' key must match what Getter looks up, and the type must match its declaration.
            Return CType(Me.Getter("UserDefinedObnoraViewPelvinexActivities"), IUserDefinedObnoraViewPelvinexActivitiees)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedObnoraViewPelvinexNotes"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexNotes As IUserDefinedObnoraViewPelvinexNotes
        Get
            ' Kept apart from UserDefinedPelvinexPlanNotes under its own key. Each collection is
            ' fetched independently.
            Return CType(Me.Getter("UserDefinedObnoraViewPelvinexNotes"), IUserDefinedObnoraViewPelvinexNotes)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedObnoraViewPelvinexPlaninfos"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexPlaninfos As IUserDefinedObnoraViewPelvinexPlaninfos
        Get
            ' Another view collection with the same read-only cast. Nothing is returned as Nothing
            ' when the key holds nothing.
            Return CType(Me.Getter("UserDefinedObnoraViewPelvinexPlaninfos"), IUserDefinedObnoraViewPelvinexPlaninfos)
        End Get
    End Property

    ' /// <include file='CLASSDOC.XML' path='docs/Members[@name="UserDefinedPelvinexPlan.UserDefinedObnoraViewPelvinexPlanlocationes"]/*'/>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexPlanlocationes As IUserDefinedObnoraViewPelvinexPlanlocationes
        Get
            ' The key must stay exactly "UserDefinedObnoraViewPelvinexPlanlocationes", matching the
            ' property name as spelled.
            Return CType(Me.Getter("UserDefinedObnoraViewPelvinexPlanlocationes"), IUserDefinedObnoraViewPelvinexPlanlocationes)
        End Get
    End Property

End Class

End Namespace
