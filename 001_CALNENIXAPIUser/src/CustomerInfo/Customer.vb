Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated


Namespace CustomerInfo

#Region " Class Customer "

    ''' <summary>
    ''' Site-specific extension of the base customer record. It declares no fields. Every property
    ''' is a thin wrapper over the base Getter/Setter, keyed by a string, so all state lives in the
    ''' base record and travels with it for binding and serialization. The key string, not the
    ''' property name, selects the stored value. Renaming a property leaves its key as it is, and
    ''' editing a key points the property at a different stored value.
    ''' </summary>
    <Serializable()> _
    Public Class Customer
        Inherits CALNENIX.API.Base.CustomerInfo.Customer

#Region " Constructor "

#Region " Customer() "

        ''' <summary>
        ''' Creates a new instance of the CALNENIX.API.User.CustomerInfo.Customer class.
        ''' </summary>
        Public Sub New()

            ' Constructors are not inherited in VB, so each base signature is repeated here so
            ' this type can be created with the same arguments. Each one only forwards to the base
            ' and adds no setup.
            MyBase.New()

        End Sub

#End Region

#Region " Customer(IBusinessObjectCollection) "

        ''' <summary>
        ''' Creates a new instance of the CALNENIX.API.User.CustomerInfo.Customer class.
        ''' </summary>
        ''' <param name="Container">IBusinessObjectCollection value.</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            ' Container is passed straight to the base. This class keeps no reference to it of its
            ' own.
            MyBase.New(Container)

        End Sub

#End Region

#Region " Customer(IBusinessObjectCollection, DataRow) "

        ''' <summary>
        ''' Creates a new instance of the CALNENIX.API.User.CustomerInfo.Customer class.
        ''' </summary>
        ''' <param name="Container">IBusinessObjectCollection value.</param>
        ''' <param name="Row">Contains the initial data for an object.</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

            ' Row goes to the base unchanged, and property values are later read back through
            ' Getter.
            MyBase.New(Container, Row)

        End Sub

#End Region

#Region " Customer(ISchema) "

        ''' <summary>
        ''' Creates a new instance of the CALNENIX.API.User.CustomerInfo.Customer class.
        ''' </summary>
        ''' <param name="Schema">Defines the structure of the object.</param>
        Public Sub New(ByVal Schema As ISchema)

            ' Schema goes to the base unchanged. It is the base that decides which keys Getter and
            ' Setter accept.
            MyBase.New(Schema)

        End Sub

#End Region

#Region " Customer(SerializationInfo, StreamingContext) "

        ''' <summary>
        ''' Constructors are not inherited, so the serialization signature has to be restated for
        ''' this type to be rebuilt from a SerializationInfo. There is no local state to restore
        ''' because every value lives in the base record.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Both arguments reach the base untouched, so every value this object later reports
            ' through Getter comes from what the base restores out of info. Because the
            ' constructor is Public, ordinary code can call it as well as a formatter.
            MyBase.New(info, context)

        End Sub

#End Region

#End Region

#Region " Properties "

        ''' <summary>
        ''' Bindable(True) marks the property for data binding in designers. Every property in this
        ''' class carries it.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedLastCensusUpdateDate() As Date
            Get
                ' If Getter returns Nothing, CType gives Date's default, 1/1/0001 12:00:00 AM. An
                ' unset date therefore reads the same as that literal value, so callers test for
                ' Date.MinValue to detect "no date".
                Return (CType(Me.Getter("UserDefinedLastCensusUpdateDate"), Date))
            End Get
            Set(ByVal Value As Date)
                ' Date is a value type, so this setter cannot store Nothing. Assigning Nothing in
                ' VB passes Date.MinValue, and that is stored as a real value.
                Me.Setter("UserDefinedLastCensusUpdateDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' The lease count is kept under the key UserDefinedLeaseEmpCount. No range check is made
        ''' here, so assigning -5 stores -5 and reads back -5. Nothing compares this count with
        ''' UserDefinedTotalEmpCount or UserDefinedMembEmpCount.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedLeaseEmpCount() As Integer
            Get
                ' If Getter returns Nothing, CType gives 0, so an unset count and an explicit
                ' count of 0 read the same.
                Return (CType(Me.Getter("UserDefinedLeaseEmpCount"), Integer))
            End Get
            Set(ByVal Value As Integer)
                ' This is an Integer, so it cannot hold Nothing. Writing 0 stores a real zero
                ' rather than clearing the value.
                Me.Setter("UserDefinedLeaseEmpCount", Value)
            End Set
        End Property

        ''' <summary>
        ''' The read uses VB's late conversion from Object. If Getter hands back a boxed Double, it
        ''' is rounded half to even, so 99.5 reads as 100 and 100.5 also reads as 100. A boxed Long
        ''' above 2,147,483,647 raises OverflowException instead of wrapping round to a negative
        ''' number.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedTotalEmpCount() As Integer
            Get
                ' Nothing from Getter reads as 0. No link to the lease or member counts is kept
                ' here, so MembEmpCount 120 with TotalEmpCount 100 is accepted.
                Return (CType(Me.Getter("UserDefinedTotalEmpCount"), Integer))
            End Get
            Set(ByVal Value As Integer)
                Me.Setter("UserDefinedTotalEmpCount", Value)
            End Set
        End Property

        ''' <summary>
        ''' If the stored value comes back as a String, CType parses it, so "42" reads as 42. Text
        ''' that is not a number, such as "n/a", raises InvalidCastException on read instead of
        ''' returning 0.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMembEmpCount() As Integer
            Get
                ' Stored separately from the total. It is not checked against
                ' UserDefinedTotalEmpCount anywhere in this class.
                Return (CType(Me.Getter("UserDefinedMembEmpCount"), Integer))
            End Get
            Set(ByVal Value As Integer)
                Me.Setter("UserDefinedMembEmpCount", Value)
            End Set
        End Property

        ''' <summary>
        ''' If a number is stored under this key instead of a Boolean, CType treats every nonzero
        ''' value as True. So 1 and -1 both read True, and only 0 reads False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAnyEmployeesReprByUnion() As Boolean
            Get
                ' If Getter returns Nothing, CType gives False, so an unset flag reads as False.
                Return (CType(Me.Getter("UserDefinedAnyEmployeesReprByUnion"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                ' Writing False stores a real False, yet the property then reads just as it did
                ' before anything was stored. This property alone cannot tell a stored False from
                ' an absent value.
                Me.Setter("UserDefinedAnyEmployeesReprByUnion", Value)
            End Set
        End Property

        ''' <summary>
        ''' Code that wants this flag to agree with the employee total has to set both. Raising
        ''' UserDefinedTotalEmpCount from 40 to 51 leaves this flag at whatever it held before.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedHaveMoreThanFiftyEmp() As Boolean
            Get
                ' This flag is stored on its own and is not derived from UserDefinedTotalEmpCount.
                ' A total of 75 with this flag False is accepted.
                Return (CType(Me.Getter("UserDefinedHaveMoreThanFiftyEmp"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedHaveMoreThanFiftyEmp", Value)
            End Set
        End Property

        ''' <summary>
        ''' An unset join date reads as Date.MinValue, the earliest value a Date can hold. A test
        ''' such as "joined before some date" therefore counts every unset join date as the earliest
        ''' join of all, unless Date.MinValue is excluded first.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedOriginalJoinDate() As Date
            Get
                ' The late conversion returns a boxed Date as is and parses a stored String with
                ' the current culture, so the same text can read as different dates under
                ' different culture settings. Any other stored type, such as a boxed Integer,
                ' raises InvalidCastException.
                Return (CType(Me.Getter("UserDefinedOriginalJoinDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedOriginalJoinDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' This Long count has its own key and no link to the Integer counts. Setting it changes
        ''' neither UserDefinedTotalEmpCount nor UserDefinedNumberOfEmployeesNationwide, and no
        ''' comparison between them is made here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNumberOfObnoraCoveredEmployees() As Long
            Get
                ' Typed Long, while the counts above are Integer. Moving a value from here into an
                ' Integer count can overflow: 3,000,000,000 exceeds Integer.MaxValue,
                ' 2,147,483,647.
                Return (CType(Me.Getter("UserDefinedNumberOfObnoraCoveredEmployees"), Long))
            End Get
            Set(ByVal Value As Long)
                Me.Setter("UserDefinedNumberOfObnoraCoveredEmployees", Value)
            End Set
        End Property

        ''' <summary>
        ''' To tell a real cancel date from none, compare it with Date.MinValue. In VB, writing d =
        ''' Nothing for a Date does the same comparison, because Nothing converts to Date.MinValue
        ''' for a value type. Is Nothing does not compile for a Date.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCancelDate() As Date
            Get
                ' Nothing from Getter reads as Date.MinValue. No ordering against
                ' UserDefinedReinstateDate is enforced in this class.
                Return (CType(Me.Getter("UserDefinedCancelDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedCancelDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' A stored Integer widens to Long without loss. A stored Decimal with a fraction is
        ''' rounded half to even on read, so 10.5 reads as 10 and 11.5 reads as 12.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNumberOfEmployeesNationwide() As Long
            Get
                ' Typed Long like UserDefinedNumberOfObnoraCoveredEmployees. Nothing from Getter
                ' reads as 0.
                Return (CType(Me.Getter("UserDefinedNumberOfEmployeesNationwide"), Long))
            End Get
            Set(ByVal Value As Long)
                Me.Setter("UserDefinedNumberOfEmployeesNationwide", Value)
            End Set
        End Property

        ''' <summary>
        ''' With neither date set, this property and UserDefinedCancelDate both read Date.MinValue.
        ''' Comparing them finds the two equal, which does not show that neither exists.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedReinstateDate() As Date
            Get
                ' Stored independently of UserDefinedCancelDate, so a reinstate date earlier than
                ' the cancel date is accepted here.
                Return (CType(Me.Getter("UserDefinedReinstateDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedReinstateDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' If a String comes back from Getter, CType accepts "True" or "False" in any letter case.
        ''' It also accepts numeric text such as "0", which reads as False. Any other text raises
        ''' InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAllowEmployeeSolicitationFlag() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAllowEmployeeSolicitationFlag"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAllowEmployeeSolicitationFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' The property is Boolean, so a stored String "Y" cannot be read. It is neither a Boolean
        ''' word nor a number, and CType raises InvalidCastException instead of returning False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCharityYn() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedCharityYn"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedCharityYn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Under VB's conversion rules a stored Boolean True reads here as -1, not 1. A wrongly
        ''' typed value under this key would therefore show up as a negative count.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedIndContCount() As Integer
            Get
                ' Nothing from Getter reads as 0, the same as an explicit zero.
                Return (CType(Me.Getter("UserDefinedIndContCount"), Integer))
            End Get
            Set(ByVal Value As Integer)
                Me.Setter("UserDefinedIndContCount", Value)
            End Set
        End Property

        ''' <summary>
        ''' Like every Boolean in this class, it has no text companion. It is set with True or False
        ''' directly, and no code list is consulted.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedGovtContractFlag() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedGovtContractFlag"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedGovtContractFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' CType to an interface is only a reference cast. Nothing passes through as Nothing, and a
        ''' stored object that does not implement ICode raises InvalidCastException instead of being
        ''' converted.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAcademicMajor() As ICode
            Get
                ' May return Nothing when no code is set. The matching String property turns that
                ' into String.Empty.
                Return (CType(Me.Getter("UserDefinedAcademicMajor"), ICode))
            End Get
            Set(ByVal Value As ICode)
                ' Assigning Nothing here clears the code. From then on the String companion reads
                ' String.Empty, and text can be resolved through it again only after some code
                ' object has been stored here.
                Me.Setter("UserDefinedAcademicMajor", Value)
            End Set
        End Property

        ''' <summary>
        ''' Text view of UserDefinedAcademicMajor. The getter returns the Code of the stored object,
        ''' and the setter resolves text back into a code object.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAcademicMajorString() As String
            Get
                ' This reads the stored code object through Getter, not through the Overridable
                ' property. An override of UserDefinedAcademicMajor therefore changes what the
                ' setter below writes, but not what this getter reports.
                Dim obj As ICode = CType(Me.Getter("UserDefinedAcademicMajor"), ICode)
                ' With a stored code whose Code is "BIO", this test fails and "BIO" is returned.
                ' With no code stored, it passes and the blank string goes back instead.
                If obj Is Nothing Then
                    ' An unset code reads back as String.Empty rather than Nothing, so text
                    ' controls bound to this property always receive a string.
                    Return String.Empty
                Else
                    ' The text comes from the stored object itself. After a write through the
                    ' setter below, this reports the Code of whatever ToCodeObject produced, which
                    ' need not match the text the caller assigned character for character.
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The assignment goes through the Overridable UserDefinedAcademicMajor property,
                ' not straight to Setter, so an override of that property also sees writes made
                ' here by code text. The lookup starts from the current code object's List, so
                ' UserDefinedAcademicMajor must return an object when this runs.
                Me.UserDefinedAcademicMajor = Me.UserDefinedAcademicMajor.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedAcademicMajor. Both may hold codes with
        ''' the same text, and no comparison between the two is made here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAcademicMinor() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedAcademicMinor"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedAcademicMinor", Value)
            End Set
        End Property

        ''' <summary>
        ''' The key string appears twice for this pair: once in UserDefinedAcademicMinor and once in
        ''' the getter below. Changing the key means editing both places. Editing only one would
        ''' make the text read from a different stored value than the one the setter writes.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAcademicMinorString() As String
            Get
                ' The object is fetched once into a local, so the same reference is both tested
                ' for Nothing and asked for its Code. Two Getter calls could see different values
                ' if the record changed in between.
                Dim obj As ICode = CType(Me.Getter("UserDefinedAcademicMinor"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup starts from the current UserDefinedAcademicMinor object, so that
                ' property must return an object before code text is assigned.
                Me.UserDefinedAcademicMinor = Me.UserDefinedAcademicMinor.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' This class keeps no copy of the code, because each read calls Getter again. A change
        ''' made to the base record is seen on the next read, and two reads may return different
        ''' objects.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAccountIndustry() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedAccountIndustry"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedAccountIndustry", Value)
            End Set
        End Property

        ''' <summary>
        ''' A text write evaluates the whole right side first: it reads the current code through the
        ''' property, calls List with the text, then calls ToCodeObject. Only when that chain
        ''' finishes is the property assigned, so an exception anywhere in it leaves the stored code
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAccountIndustryString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedAccountIndustry"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedAccountIndustry to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedAccountIndustry = Me.UserDefinedAccountIndustry.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Because the property is typed as ICode, callers can rely only on what ICode exposes,
        ''' such as the Code and List members the String companion uses. They do not need to know
        ''' the class of the stored object.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAccountOrganizationType() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedAccountOrganizationType"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedAccountOrganizationType", Value)
            End Set
        End Property

        ''' <summary>
        ''' Writing String.Empty does not clear this code. The empty text is passed to List like any
        ''' other text, and whatever that lookup yields decides what is stored. To clear the code,
        ''' assign Nothing to UserDefinedAccountOrganizationType.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAccountOrganizationTypeString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedAccountOrganizationType"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedAccountOrganizationType to return an object. The
                ' result is written through the Overridable property.
                Me.UserDefinedAccountOrganizationType = Me.UserDefinedAccountOrganizationType.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Reading .Code straight from this property raises NullReferenceException when no code is
        ''' stored. UserDefinedActivityString avoids that by testing for Nothing first and returning
        ''' String.Empty.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedActivity() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedActivity"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedActivity", Value)
            End Set
        End Property

        ''' <summary>
        ''' This property and UserDefinedActivity read the same key. When both are bound to
        ''' controls, a write through either one shows up through the other on its next read.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedActivityString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedActivity"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedActivity to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedActivity = Me.UserDefinedActivity.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' The value reaches Setter exactly as given, with no trimming or length check here. So "
        ''' x  " keeps its spaces, and an empty string is stored as an empty string, not as Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAddlWork() As String
            Get
                ' CType of Nothing to String stays Nothing, so plain string properties like this
                ' one can return Nothing. Only the code-text wrappers return String.Empty.
                Return (CType(Me.Getter("UserDefinedAddlWork"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedAddlWork", Value)
            End Set
        End Property

        ''' <summary>
        ''' One of six airman Booleans, each under its own key. Setting this True changes no other
        ''' airman flag and leaves UserDefinedPilotType and UserDefinedAtp as they were.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanCommercial() As Boolean
            Get
                ' The airman flags are independent Booleans. Nothing here stops
                ' UserDefinedAirmanNone from being True alongside another airman flag.
                Return (CType(Me.Getter("UserDefinedAirmanCommercial"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanCommercial", Value)
            End Set
        End Property

        ''' <summary>
        ''' Setting this True does not clear the other airman flags. Code that needs this flag to
        ''' exclude them must set each of the other five to False itself.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanNone() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAirmanNone"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanNone", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanPrivagte() As Boolean
            Get
                ' This key string selects the stored value and must stay exactly as written, even
                ' if the property itself is renamed.
                Return (CType(Me.Getter("UserDefinedAirmanPrivagte"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanPrivagte", Value)
            End Set
        End Property

        ''' <summary>
        ''' When none of the six airman keys has a stored value, all six read False,
        ''' UserDefinedAirmanNone included. Such a record reports no airman category at all, not the
        ''' None category.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanRec() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAirmanRec"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanRec", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored and read on its own. An override in a derived type could tie it to the other
        ''' airman flags, but this class does not.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanSport() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAirmanSport"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanSport", Value)
            End Set
        End Property

        ''' <summary>
        ''' Separate from UserDefinedIsStudent, which is an ICode under a different key. Setting one
        ''' leaves the other unchanged.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAirmanStudent() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAirmanStudent"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAirmanStudent", Value)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps exact decimal digits, so 0.1 plus 0.2 gives exactly 0.3, which Double
        ''' would not. Negative amounts are stored as given, because no range check is made.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAnnualRevenue() As Decimal
            Get
                ' If Getter returns Nothing, CType gives 0D, so an unset amount reads as zero.
                Return (CType(Me.Getter("UserDefinedAnnualRevenue"), Decimal))
            End Get
            Set(ByVal Value As Decimal)
                Me.Setter("UserDefinedAnnualRevenue", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean under its own key, apart from the six airman flags and from
        ''' UserDefinedPilotType. None of them is derived from another in this class.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAtp() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedAtp"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedAtp", Value)
            End Set
        End Property

        ''' <summary>
        ''' One of three flags whose names begin with Because, each under its own key. Any mix,
        ''' including all True or all False, is stored as given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBecauseHelping() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedBecauseHelping"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedBecauseHelping", Value)
            End Set
        End Property

        ''' <summary>
        ''' Reads False when nothing is stored. A record with none of the three Because flags stored
        ''' looks the same as one where all three were set to False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBecauseMarketing() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedBecauseMarketing"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedBecauseMarketing", Value)
            End Set
        End Property

        ''' <summary>
        ''' A stored number converts on read, with any nonzero value giving True. So 2 reads as True
        ''' here, just as 1 would.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBecauseResearch() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedBecauseResearch"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedBecauseResearch", Value)
            End Set
        End Property

        ''' <summary>
        ''' If Getter returns Nothing, this returns Nothing, and a call such as
        ''' UserDefinedBirthPlace.Length then raises NullReferenceException. String.IsNullOrEmpty
        ''' handles both Nothing and an empty string.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBirthPlace() As String
            Get
                Return (CType(Me.Getter("UserDefinedBirthPlace"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedBirthPlace", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedPrimaryBusiness and
        ''' UserDefinedAccountIndustry. Setting one leaves the others unchanged.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBusinessCategory() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedBusinessCategory"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedBusinessCategory", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter below and the UserDefinedBusinessCategory property each spell out the key, so
        ''' a key change must be made in both. The text setter names no key itself and follows
        ''' whatever key the code property uses.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedBusinessCategoryString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedBusinessCategory"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedBusinessCategory to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedBusinessCategory = Me.UserDefinedBusinessCategory.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Not linked to UserDefinedAnyEmployeesReprByUnion. Either flag may be True while the
        ''' other is False, and neither is set from the other here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCbaExists() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedCbaExists"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedCbaExists", Value)
            End Set
        End Property

        ''' <summary>
        ''' Assigning a code object here stores it directly and skips any text lookup. Only the
        ''' String companion goes through List and ToCodeObject.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCfi() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedCfi"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedCfi", Value)
            End Set
        End Property

        ''' <summary>
        ''' Writing the text "A" runs UserDefinedCfi.List("A").ToCodeObject and stores the result
        ''' through the UserDefinedCfi setter. A read right afterwards returns that result's Code.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCfiString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedCfi"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedCfi to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedCfi = Me.UserDefinedCfi.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedMembership and UserDefinedMemStatus. This
        ''' class does not relate the three codes in any way.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCompMembership() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedCompMembership"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedCompMembership", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter names the key "UserDefinedCompMembership" itself, while the setter goes
        ''' through the code property. Both spellings must stay the same.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCompMembershipString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedCompMembership"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedCompMembership to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedCompMembership = Me.UserDefinedCompMembership.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Setting this False does not clear UserDefinedCprExpr, so an expiry date can stay stored
        ''' for a record flagged as not certified. The reverse, True with no expiry date, is also
        ''' accepted.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCprCertified() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedCprCertified"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedCprCertified", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Date keeps its time of day. An expiry stored at some hour after midnight therefore
        ''' compares as later than Date.Today on that same day. Comparing the .Date values avoids
        ''' this.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCprExpr() As Date
            Get
                ' Nothing from Getter reads as Date.MinValue. The date is not tied to
                ' UserDefinedCprCertified in this class.
                Return (CType(Me.Getter("UserDefinedCprExpr"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedCprExpr", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedRaaDba. Writing one never changes the
        ''' other, and both return Nothing when Getter does.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDba() As String
            Get
                Return (CType(Me.Getter("UserDefinedDba"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedDba", Value)
            End Set
        End Property

        ''' <summary>
        ''' The status code and the date in UserDefinedDeceasedStatusDate are written separately, so
        ''' changing both takes two assignments. An exception between them leaves one updated and
        ''' the other not.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDeceasedStatus() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedDeceasedStatus"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedDeceasedStatus", Value)
            End Set
        End Property

        ''' <summary>
        ''' Reading uses the key text "UserDefinedDeceasedStatus" directly, and writing goes through
        ''' the UserDefinedDeceasedStatus property. A key change must be made in both places.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDeceasedStatusString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedDeceasedStatus"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedDeceasedStatus to return an object. Changing the
                ' status does not update UserDefinedDeceasedStatusDate.
                Me.UserDefinedDeceasedStatus = Me.UserDefinedDeceasedStatus.List(Value).ToCodeObject
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDeceasedStatusDate() As Date
            Get
                ' Stored under its own key. Setting UserDefinedDeceasedStatus does not change this
                ' date in this class.
                Return (CType(Me.Getter("UserDefinedDeceasedStatusDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedDeceasedStatusDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Not checked against any student or degree code. A date can be stored here while
        ''' UserDefinedHasMasters holds no code, and the reverse is also accepted.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDegreeEarnedDate() As Date
            Get
                Return (CType(Me.Getter("UserDefinedDegreeEarnedDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedDegreeEarnedDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedLeadDescription. Neither value is copied
        ''' into the other here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDescription() As String
            Get
                Return (CType(Me.Getter("UserDefinedDescription"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedDescription", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean, whatever its name suggests. A stored number converts on read with nonzero as
        ''' True, so 2 reads as True and 0 as False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEducationInt() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedEducationInt"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedEducationInt", Value)
            End Set
        End Property

        ''' <summary>
        ''' CType does not turn a stored String into a code object. If the record held code text
        ''' rather than an ICode under this key, the read raises InvalidCastException. Text has to
        ''' go through UserDefinedEmpClassString instead.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEmpClass() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedEmpClass"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedEmpClass", Value)
            End Set
        End Property

        ''' <summary>
        ''' Only a view. The value under the key stays an ICode, and this property converts to and
        ''' from its Code text on each access without storing any text of its own.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEmpClassString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedEmpClass"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedEmpClass to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedEmpClass = Me.UserDefinedEmpClass.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' A stored non-string value is converted on read, so a boxed Integer 7 under this key
        ''' reads back as "7". A stored object that cannot be converted raises InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEndProduct() As String
            Get
                Return (CType(Me.Getter("UserDefinedEndProduct"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedEndProduct", Value)
            End Set
        End Property

        ''' <summary>
        ''' Independent of both language codes. Setting UserDefinedPrimaryLanguage or
        ''' UserDefinedPrefLanguage does not change this flag.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEnglish() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedEnglish"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedEnglish", Value)
            End Set
        End Property

        ''' <summary>
        ''' Separate from UserDefinedAnnualRevenue, with no link between them. A stored String such
        ''' as "12.50" is parsed on read using the current culture's decimal separator, so the same
        ''' text can give different amounts under different cultures.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedEstPromo() As Decimal
            Get
                ' Nothing from Getter reads as 0D.
                Return (CType(Me.Getter("UserDefinedEstPromo"), Decimal))
            End Get
            Set(ByVal Value As Decimal)
                Me.Setter("UserDefinedEstPromo", Value)
            End Set
        End Property

        ''' <summary>
        ''' Nothing orders this date against other dates here. A first license date later than
        ''' UserDefinedFollowupDate, or later than the current date, is stored as given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedFirstLicenseDate() As Date
            Get
                Return (CType(Me.Getter("UserDefinedFirstLicenseDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedFirstLicenseDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' When unset, the value is Date.MinValue, which is earlier than every real date. A filter
        ''' for follow-ups due on or before today would pick up every record with no follow-up date
        ''' unless it excludes Date.MinValue.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedFollowupDate() As Date
            Get
                Return (CType(Me.Getter("UserDefinedFollowupDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedFollowupDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' An ICode, not a Boolean, so the result is a code object or Nothing rather than True or
        ''' False. Any test on it has to work on the code object or its Code text.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedHasMasters() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedHasMasters"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedHasMasters", Value)
            End Set
        End Property

        ''' <summary>
        ''' Both the getter below and the UserDefinedHasMasters property spell out the key
        ''' "UserDefinedHasMasters", so they must change together.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedHasMastersString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedHasMasters"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedHasMasters to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedHasMasters = Me.UserDefinedHasMasters.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Independent of UserDefinedEducationInt. Both are Booleans, whatever their names suggest,
        ''' and both read False when nothing is stored.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedHistoryofgeoInt() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedHistoryofgeoInt"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedHistoryofgeoInt", Value)
            End Set
        End Property

        ''' <summary>
        ''' Separate from the Boolean UserDefinedAirmanStudent and from UserDefinedYearInSchool.
        ''' None of these is derived from another here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedIsStudent() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedIsStudent"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedIsStudent", Value)
            End Set
        End Property

        ''' <summary>
        ''' A text write replaces the object stored under UserDefinedIsStudent with the one
        ''' ToCodeObject returns. No other property is touched by it.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedIsStudentString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedIsStudent"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedIsStudent to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedIsStudent = Me.UserDefinedIsStudent.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing rather than String.Empty when Getter returns Nothing. VB's &amp;
        ''' operator treats Nothing as an empty string, so "Lead: " &amp; UserDefinedLeadDescription
        ''' still works, but a method call on the result does not.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedLeadDescription() As String
            Get
                Return (CType(Me.Getter("UserDefinedLeadDescription"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedLeadDescription", Value)
            End Set
        End Property

        ''' <summary>
        ''' The String companion resolves text through this object's List. Which list a text write
        ''' searches therefore depends on the code object stored here at that moment.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedLeadSource() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedLeadSource"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedLeadSource", Value)
            End Set
        End Property

        ''' <summary>
        ''' For a stored code whose Code is "WEB", this reads "WEB". Assigning "WEB" back runs the
        ''' List lookup again and writes the result through UserDefinedLeadSource, even though the
        ''' text did not change.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedLeadSourceString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedLeadSource"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedLeadSource to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedLeadSource = Me.UserDefinedLeadSource.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Holds a single ICode, not a collection, so only one market code can be stored through
        ''' this property.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMarkets() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedMarkets"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedMarkets", Value)
            End Set
        End Property

        ''' <summary>
        ''' Both directions work on the one code object under "UserDefinedMarkets": reading reports
        ''' its Code, and writing replaces it with the lookup result. This property cannot hold more
        ''' than one market text.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMarketsString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedMarkets"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedMarkets to return an object. UserDefinedOtherMarkets
                ' is a separate string and is not affected.
                Me.UserDefinedMarkets = Me.UserDefinedMarkets.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key and not tied to UserDefinedStatus or UserDefinedStatusDate.
        ''' Changing this code moves no date.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMemStatus() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedMemStatus"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedMemStatus", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter names the key "UserDefinedMemStatus" itself, while the setter goes through
        ''' the code property. Renaming the key means editing both places.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMemStatusString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedMemStatus"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedMemStatus to return an object. UserDefinedMembership
                ' is a separate code and is not affected.
                Me.UserDefinedMemStatus = Me.UserDefinedMemStatus.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Separate from UserDefinedCompMembership and from the text property
        ''' UserDefinedWebMembership. None of these is set from another here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMembership() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedMembership"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedMembership", Value)
            End Set
        End Property

        ''' <summary>
        ''' Every text write reaches the UserDefinedMembership setter, whether or not the resulting
        ''' code differs from the stored one. This class makes no comparison first.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMembershipString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedMembership"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedMembership to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedMembership = Me.UserDefinedMembership.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Its text companion resolves codes through this object's List. The list searched for
        ''' region text is therefore the one reached from the region code currently stored.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMsbaRegion() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedMsbaRegion"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedMsbaRegion", Value)
            End Set
        End Property

        ''' <summary>
        ''' With no code stored, this getter returns String.Empty. In the same case, the plain
        ''' string UserDefinedWebRegion returns Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMsbaRegionString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedMsbaRegion"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedMsbaRegion to return an object. UserDefinedRegion is
                ' stored separately.
                Me.UserDefinedMsbaRegion = Me.UserDefinedMsbaRegion.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Free text under its own key. No length limit or trimming is applied here, and Nothing
        ''' comes back as Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedMyComments() As String
            Get
                Return (CType(Me.Getter("UserDefinedMyComments"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedMyComments", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a code object under its own key. A read with no code stored returns Nothing,
        ''' so UserDefinedNaics.Code needs a Nothing check first.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNaics() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedNaics"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedNaics", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter spells out the key "UserDefinedNaics" itself, while the setter relies on the
        ''' UserDefinedNaics property. Both must name the same key.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNaicsString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedNaics"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedNaics to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedNaics = Me.UserDefinedNaics.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' One of six flags whose names begin with News, each under its own key. Setting any one
        ''' leaves the other five as they were.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsBoard() As Boolean
            Get
                ' The newsletter flags are independent Booleans, and each one reads as False when
                ' Getter returns Nothing.
                Return (CType(Me.Getter("UserDefinedNewsBoard"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsBoard", Value)
            End Set
        End Property

        ''' <summary>
        ''' A stored number converts on read with nonzero as True, so 1 and -1 both read True here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsCommittee() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedNewsCommittee"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsCommittee", Value)
            End Set
        End Property

        ''' <summary>
        ''' A stored String is read through CType, so "true" in lower case is accepted, while "yes"
        ''' raises InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsDevelopment() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedNewsDevelopment"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsDevelopment", Value)
            End Set
        End Property

        ''' <summary>
        ''' Separate from the UserDefinedMembership code and from UserDefinedCompMembership. Setting
        ''' this flag does not touch either of them.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsMembership() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedNewsMembership"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsMembership", Value)
            End Set
        End Property

        ''' <summary>
        ''' Reads False when nothing is stored. A record with none of the six News flags stored
        ''' looks the same as one where all six were set to False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsSeminar() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedNewsSeminar"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsSeminar", Value)
            End Set
        End Property

        ''' <summary>
        ''' Like the other News flags, it is Overridable and has no text companion. It is set
        ''' directly with True or False.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNewsVolunteer() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedNewsVolunteer"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNewsVolunteer", Value)
            End Set
        End Property

        ''' <summary>
        ''' Plain text, not a code. No List lookup happens, so any text is stored as given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedOtherMarkets() As String
            Get
                Return (CType(Me.Getter("UserDefinedOtherMarkets"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedOtherMarkets", Value)
            End Set
        End Property

        ''' <summary>
        ''' When no code is stored, reading .Code straight from this result needs a Nothing check.
        ''' The String companion below returns String.Empty for that case.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPilotType() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedPilotType"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedPilotType", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter names the key "UserDefinedPilotType" directly, while the setter goes through
        ''' the code property. A key change must reach both.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPilotTypeString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedPilotType"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedPilotType to return an object. The airman flags are
                ' not updated from it.
                Me.UserDefinedPilotType = Me.UserDefinedPilotType.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Separate from UserDefinedPrimaryLanguage and from the Boolean UserDefinedEnglish. This
        ''' class never sets one of them from another.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrefLanguage() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedPrefLanguage"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedPrefLanguage", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads through the key "UserDefinedPrefLanguage", and the setter writes
        ''' through the UserDefinedPrefLanguage property. A derived override of that property
        ''' therefore affects only the write side.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrefLanguageString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedPrefLanguage"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedPrefLanguage to return an object.
                ' UserDefinedPrimaryLanguage is stored separately.
                Me.UserDefinedPrefLanguage = Me.UserDefinedPrefLanguage.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedBusinessCategory. Both may hold codes with
        ''' the same text.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimaryBusiness() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedPrimaryBusiness"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedPrimaryBusiness", Value)
            End Set
        End Property

        ''' <summary>
        ''' A text write passes the caller's text to List unchanged, with no trimming or case change
        ''' here. So " X" and "X" reach the lookup as different strings.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimaryBusinessString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedPrimaryBusiness"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedPrimaryBusiness to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedPrimaryBusiness = Me.UserDefinedPrimaryBusiness.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Typed as ICode, so a language given as plain text has to be resolved through
        ''' UserDefinedPrimaryLanguageString. It cannot be assigned here directly.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimaryLanguage() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedPrimaryLanguage"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedPrimaryLanguage", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter and the UserDefinedPrimaryLanguage property each spell out the key, so both
        ''' must change together.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimaryLanguageString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedPrimaryLanguage"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedPrimaryLanguage to return an object.
                ' UserDefinedPrefLanguage is not changed.
                Me.UserDefinedPrimaryLanguage = Me.UserDefinedPrimaryLanguage.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key. Nothing links it to UserDefinedEducationInt or
        ''' UserDefinedHistoryofgeoInt, which are Booleans even though their names end the same way.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimarySciInt() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedPrimarySciInt"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedPrimarySciInt", Value)
            End Set
        End Property

        ''' <summary>
        ''' For a stored code whose Code is "CHEM", this reads "CHEM". With nothing stored it reads
        ''' String.Empty, and a text write then has no code object to start its lookup from.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPrimarySciIntString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedPrimarySciInt"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedPrimarySciInt to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedPrimarySciInt = Me.UserDefinedPrimarySciInt.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Free text under its own key, apart from UserDefinedDba and UserDefinedRaaRep. None of
        ''' these is copied into another.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRaaDba() As String
            Get
                Return (CType(Me.Getter("UserDefinedRaaDba"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRaaDba", Value)
            End Set
        End Property

        ''' <summary>
        ''' Plain text with no format check, so any value, including an empty string, is stored as
        ''' given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRaaRep() As String
            Get
                Return (CType(Me.Getter("UserDefinedRaaRep"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRaaRep", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so ordinal comparison places "10" before "9". Numeric ordering needs a
        ''' conversion, and text that is not a number, such as "A", is stored as given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRanking() As String
            Get
                Return (CType(Me.Getter("UserDefinedRanking"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRanking", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean under its own key, reading False when nothing is stored. No other property
        ''' changes when it is written.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedReceiveMag() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedReceiveMag"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedReceiveMag", Value)
            End Set
        End Property

        ''' <summary>
        ''' Typed as ICode, while UserDefinedWebRegion is a String and UserDefinedWebRegions is a
        ''' collection interface. Values cannot be assigned between them without conversion.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRegion() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedRegion"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedRegion", Value)
            End Set
        End Property

        ''' <summary>
        ''' The key "UserDefinedRegion" is written both in this getter and in the UserDefinedRegion
        ''' property. Keep them identical.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRegionString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedRegion"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedRegion to return an object. UserDefinedMsbaRegion
                ' and UserDefinedWebRegion are not affected.
                Me.UserDefinedRegion = Me.UserDefinedRegion.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Plain text. No address format is checked here, so "abc" is stored as given, and Nothing
        ''' comes back as Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRepEmail() As String
            Get
                Return (CType(Me.Getter("UserDefinedRepEmail"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRepEmail", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so separators and leading zeros stay exactly as written; for example,
        ''' "0123" stays "0123".
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRepPhone() As String
            Get
                Return (CType(Me.Getter("UserDefinedRepPhone"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRepPhone", Value)
            End Set
        End Property

        ''' <summary>
        ''' Free text under its own key, independent of UserDefinedRepEmail and UserDefinedRepPhone.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedRepTitle() As String
            Get
                Return (CType(Me.Getter("UserDefinedRepTitle"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedRepTitle", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so "007" keeps its leading zeros. The Integer UserDefinedAS400Id would
        ''' hold the same digits as 7.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedSalesRepId() As String
            Get
                Return (CType(Me.Getter("UserDefinedSalesRepId"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedSalesRepId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Not derived from UserDefinedSalesRepId. Writing a name does not look up or change the
        ''' id, and the two may disagree.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedSalesRepName() As String
            Get
                Return (CType(Me.Getter("UserDefinedSalesRepName"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedSalesRepName", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key, apart from UserDefinedSteward. A record may hold codes in both,
        ''' either or neither.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStaff() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedStaff"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedStaff", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter spells out the key "UserDefinedStaff" itself, and the setter writes through
        ''' the UserDefinedStaff property. Both must name the same key.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStaffString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedStaff"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedStaff to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedStaff = Me.UserDefinedStaff.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing when no code is stored. A check such as UserDefinedStatus.Code = "A"
        ''' then raises NullReferenceException, whereas UserDefinedStatusString gives String.Empty
        ''' in that case.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStatus() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedStatus"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedStatus", Value)
            End Set
        End Property

        ''' <summary>
        ''' The key "UserDefinedStatus" appears in this getter and in the UserDefinedStatus
        ''' property. Renaming it means editing both.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStatusString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedStatus"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedStatus to return an object. UserDefinedStatusDate is
                ' not updated by this write.
                Me.UserDefinedStatus = Me.UserDefinedStatus.List(Value).ToCodeObject
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStatusDate() As Date
            Get
                ' Stored under its own key. Changing UserDefinedStatus does not move this date
                ' here, and Nothing reads as Date.MinValue.
                Return (CType(Me.Getter("UserDefinedStatusDate"), Date))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("UserDefinedStatusDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Independent of UserDefinedStaff. Writing either one leaves the other as it was.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedSteward() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedSteward"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedSteward", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads the key "UserDefinedSteward" directly, and the setter goes through the
        ''' code property. A key change must reach both.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStewardString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedSteward"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedSteward to return an object. The result is written
                ' through the Overridable property.
                Me.UserDefinedSteward = Me.UserDefinedSteward.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept as text with no unit or number check. "5" and "5 ft" are both stored as given and
        ''' are not compared as numbers here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStickHeight() As String
            Get
                Return (CType(Me.Getter("UserDefinedStickHeight"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedStickHeight", Value)
            End Set
        End Property

        ''' <summary>
        ''' Assigning here requires an ICode. Text for this code must go through
        ''' UserDefinedStickTypeString.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStickType() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedStickType"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedStickType", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter and the UserDefinedStickType property each name the key
        ''' "UserDefinedStickType", so both must change together.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStickTypeString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedStickType"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedStickType to return an object.
                ' UserDefinedStickHeight is a separate string.
                Me.UserDefinedStickType = Me.UserDefinedStickType.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Kept under its own key and not tied to UserDefinedWorking or UserDefinedIsStudent. Any
        ''' combination of the three is accepted.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStudentEmployment() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedStudentEmployment"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedStudentEmployment", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter names the key itself, while the setter goes through the
        ''' UserDefinedStudentEmployment property. Both spellings must match.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedStudentEmploymentString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedStudentEmployment"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedStudentEmployment to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedStudentEmployment = Me.UserDefinedStudentEmployment.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' A Boolean under its own key. No revenue or count is consulted, so this flag can be True
        ''' while UserDefinedAnnualRevenue is 0.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedTopAccount() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedTopAccount"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedTopAccount", Value)
            End Set
        End Property

        ''' <summary>
        ''' Plain text, not a code, and not linked to UserDefinedMembership. Nothing comes back when
        ''' Getter returns Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedWebMembership() As String
            Get
                Return (CType(Me.Getter("UserDefinedWebMembership"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedWebMembership", Value)
            End Set
        End Property

        ''' <summary>
        ''' A single string under its own key. If several products are kept in it, splitting and
        ''' joining them is up to the caller, because this property does neither.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedWebSubscriptionProducts() As String
            Get
                Return (CType(Me.Getter("UserDefinedWebSubscriptionProducts"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedWebSubscriptionProducts", Value)
            End Set
        End Property

        ''' <summary>
        ''' Independent of UserDefinedStudentEmployment. It reads False when nothing is stored.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedWorking() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedWorking"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedWorking", Value)
            End Set
        End Property

        ''' <summary>
        ''' Its List resolves year text for the String companion. The code is not checked against
        ''' UserDefinedIsStudent.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedYearInSchool() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedYearInSchool"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedYearInSchool", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter spells out the key "UserDefinedYearInSchool", and the setter relies on the
        ''' UserDefinedYearInSchool property. Keep both the same.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedYearInSchoolString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedYearInSchool"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedYearInSchool to return an object. The result is
                ' written through the Overridable property.
                Me.UserDefinedYearInSchool = Me.UserDefinedYearInSchool.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing when no code is stored. In that case UserDefinedGeographicCodeString
        ''' reads String.Empty, while UserDefinedGeographicCd may still hold text of its own.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedGeographicCode() As ICode
            Get
                Return (CType(Me.Getter("UserDefinedGeographicCode"), ICode))
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("UserDefinedGeographicCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter names the key "UserDefinedGeographicCode" directly, while the setter goes
        ''' through the code property. A key change must reach both.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedGeographicCodeString() As String
            Get
                Dim obj As ICode = CType(Me.Getter("UserDefinedGeographicCode"), ICode)
                If obj Is Nothing Then
                    Return String.Empty
                Else
                    Return obj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup needs UserDefinedGeographicCode to return an object.
                ' UserDefinedGeographicCd is not updated.
                Me.UserDefinedGeographicCode = Me.UserDefinedGeographicCode.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' An Integer, so leading zeros are not kept: a value written as 007 is stored and read as
        ''' 7. In the String UserDefinedSalesRepId, "007" stays as typed.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedAS400Id() As Integer
            Get
                ' If Getter returns Nothing, CType gives 0, so an unset value and 0 read the same.
                Return (CType(Me.Getter("UserDefinedAS400Id"), Integer))
            End Get
            Set(ByVal Value As Integer)
                Me.Setter("UserDefinedAS400Id", Value)
            End Set
        End Property

        ''' <summary>
        ''' This string has its own key, separate from UserDefinedGeographicCode. Setting one does
        ''' not change the other in this class.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedGeographicCd() As String
            Get
                ' Reads text, so a code object stored under this key would not be turned into its
                ' Code. CType to String raises InvalidCastException for an object it cannot
                ' convert.
                Return (CType(Me.Getter("UserDefinedGeographicCd"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedGeographicCd", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean that reads False when nothing is stored. No project value is read or written
        ''' by this class, so the flag changes nothing else here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedDefaultProjectOverride() As Boolean
            Get
                Return (CType(Me.Getter("UserDefinedDefaultProjectOverride"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedDefaultProjectOverride", Value)
            End Set
        End Property

        ''' <summary>
        ''' Separate from the UserDefinedWebRegions collection, which uses a different key. Writing
        ''' this string does not touch that collection.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedWebRegion() As String
            Get
                ' Returns Nothing rather than String.Empty when Getter returns Nothing, unlike
                ' UserDefinedRegionString, which returns String.Empty for a missing code.
                Return (CType(Me.Getter("UserDefinedWebRegion"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedWebRegion", Value)
            End Set
        End Property

        ''' <summary>
        ''' If a number was stored under this key, the read converts it to text, so a stored 7 reads
        ''' as "7".
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPelvinexFirstYear() As String
            Get
                ' This is kept as a string, not a number or date, so no range or format check
                ' happens here.
                Return (CType(Me.Getter("UserDefinedPelvinexFirstYear"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedPelvinexFirstYear", Value)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean under its own key. It is not tied to UserDefinedNumberPelvinexEmails, even
        ''' though both names begin with UserDefinedNumber.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNumberStatementFlag() As Boolean
            Get
                ' Nothing from Getter reads as False, the same as an explicit False.
                Return (CType(Me.Getter("UserDefinedNumberStatementFlag"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNumberStatementFlag", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedNumberPelvinexEmails() As Boolean
            Get
                ' This is a Boolean despite the Number prefix in its name, so it holds only True
                ' or False, with Nothing reading as False.
                Return (CType(Me.Getter("UserDefinedNumberPelvinexEmails"), Boolean))
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("UserDefinedNumberPelvinexEmails", Value)
            End Set
        End Property

        ''' <summary>
        ''' Free text, not an ICode. No List lookup happens, so any text, including a name found
        ''' nowhere else, is stored as given.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedPelvinexDefaultSpecialist() As String
            Get
                Return (CType(Me.Getter("UserDefinedPelvinexDefaultSpecialist"), String))
            End Get
            Set(ByVal Value As String)
                Me.Setter("UserDefinedPelvinexDefaultSpecialist", Value)
            End Set
        End Property

        ''' <summary>
        ''' Typed as an interface from the User.UserDefinedInfo namespace. CType only casts: Nothing
        ''' from Getter passes through, and a stored object of another type raises
        ''' InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedPelvinexCustomerActivations() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedPelvinexCustomerActivations
            Get
                ' Read-only with no setter, so the collection reference cannot be replaced through
                ' this class.
                Return (CType(Me.Getter("UserDefinedPelvinexCustomerActivations"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedPelvinexCustomerActivations))
            End Get
        End Property

        ''' <summary>
        ''' Returned without any wrapping, so any work on the plans goes through the members of
        ''' IUserDefinedPelvinexPlans itself.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedPelvinexPlans() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedPelvinexPlans
            Get
                Return (CType(Me.Getter("UserDefinedPelvinexPlans"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedPelvinexPlans))
            End Get
        End Property

        ''' <summary>
        ''' Overridable even though it is read-only, so a derived type may return a different object
        ''' that implements the same interface.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedAccountTeams() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedAccountTeams
            Get
                Return (CType(Me.Getter("UserDefinedAccountTeams"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedAccountTeams))
            End Get
        End Property

        ''' <summary>
        ''' Each read calls Getter again. Keeping the result in a local avoids repeating the lookup
        ''' inside a loop.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedCertificationCustomerProgresses() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCertificationCustomerProgresses
            Get
                Return (CType(Me.Getter("UserDefinedCertificationCustomerProgresses"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCertificationCustomerProgresses))
            End Get
        End Property

        ''' <summary>
        ''' Bindable(True) lets a designer bind to this collection, but a binding cannot assign a
        ''' new collection because no setter exists.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedCustomerDuesSplits() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerDuesSplits
            Get
                Return (CType(Me.Getter("UserDefinedCustomerDuesSplits"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerDuesSplits))
            End Get
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedCustomerUpdates() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdates
            Get
                Return (CType(Me.Getter("UserDefinedCustomerUpdates"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCustomerUpdates))
            End Get
        End Property

        ''' <summary>
        ''' No object is created here. If the record holds nothing under this key, callers get
        ''' Nothing and must check before iterating.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedLocalPosters() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPosters
            Get
                Return (CType(Me.Getter("UserDefinedLocalPosters"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedLocalPosters))
            End Get
        End Property

        ''' <summary>
        ''' The key keeps the spelling Changees, exactly as the property and interface do. Getter
        ''' receives it character for character.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMemberChangees() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChangees
            Get
                Return (CType(Me.Getter("UserDefinedMemberChangees"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMemberChangees))
            End Get
        End Property

        ''' <summary>
        ''' The stored object is returned as seen through its interface. Any change to its contents
        ''' goes through that interface's own members.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMmMemberMatteres() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatteres
            Get
                Return (CType(Me.Getter("UserDefinedMmMemberMatteres"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmMemberMatteres))
            End Get
        End Property

        ''' <summary>
        ''' A plural collection under its own key. It is unrelated to
        ''' UserDefinedOpportunityViewList, which has a separate key and interface.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOpportunities() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOpportunities
            Get
                Return (CType(Me.Getter("UserDefinedOpportunities"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedOpportunities))
            End Get
        End Property

        ''' <summary>
        ''' Only a read accessor. No member of this class adds, removes or checks entries in this
        ''' collection.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedPurchaseOrderNumbers() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedPurchaseOrderNumbers
            Get
                Return (CType(Me.Getter("UserDefinedPurchaseOrderNumbers"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedPurchaseOrderNumbers))
            End Get
        End Property

        ''' <summary>
        ''' The interface type follows the key text. A stored object that implements a different
        ''' interface raises InvalidCastException on read.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedShptSiteCreations() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedShptSiteCreations
            Get
                Return (CType(Me.Getter("UserDefinedShptSiteCreations"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedShptSiteCreations))
            End Get
        End Property

        ''' <summary>
        ''' One of six survey collections, each under its own key. None of them is derived from
        ''' another here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyContracts() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContracts
            Get
                Return (CType(Me.Getter("UserDefinedSurveyContracts"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContracts))
            End Get
        End Property

        ''' <summary>
        ''' The key keeps the spelling Demographices, matching the property and interface names.
        ''' Changing the key alone would point the property at a different stored value.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyDemographices() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyDemographices
            Get
                Return (CType(Me.Getter("UserDefinedSurveyDemographices"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyDemographices))
            End Get
        End Property

        ''' <summary>
        ''' If nothing is stored under this key, the result is Nothing, so code enumerating
        ''' invitations must check for that first.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyInvitations() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyInvitations
            Get
                Return (CType(Me.Getter("UserDefinedSurveyInvitations"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyInvitations))
            End Get
        End Property

        ''' <summary>
        ''' Read-only like the other survey collections. The notes are reached only through the
        ''' returned object's interface.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyNotes() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyNotes
            Get
                Return (CType(Me.Getter("UserDefinedSurveyNotes"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyNotes))
            End Get
        End Property

        ''' <summary>
        ''' Each survey collection is read by its own Getter call, so reading participations does
        ''' not load or touch the other survey collections through this class.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyParticipations() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyParticipations
            Get
                Return (CType(Me.Getter("UserDefinedSurveyParticipations"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyParticipations))
            End Get
        End Property

        ''' <summary>
        ''' The key text and the interface name both use QuestLinks. A cast to any other interface
        ''' would raise InvalidCastException.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyQuestLinks() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyQuestLinks
            Get
                Return (CType(Me.Getter("UserDefinedSurveyQuestLinks"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyQuestLinks))
            End Get
        End Property

        ''' <summary>
        ''' The key is passed to Getter exactly as written, including the spelling Processeds.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSvcPesmgmtProcesseds() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSvcPesmgmtProcesseds
            Get
                Return (CType(Me.Getter("UserDefinedSvcPesmgmtProcesseds"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedSvcPesmgmtProcesseds))
            End Get
        End Property

        ''' <summary>
        ''' A plain cast of whatever Getter returns under this key. Nothing here filters or orders
        ''' the entries.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinProjectTimeSlips() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProjectTimeSlips
            Get
                Return (CType(Me.Getter("UserDefinedMelsalinProjectTimeSlips"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProjectTimeSlips))
            End Get
        End Property

        ''' <summary>
        ''' No setter exists, and no member of this class writes to or clears this collection.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedWebPasswordChronicles() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedWebPasswordChronicles
            Get
                Return (CType(Me.Getter("UserDefinedWebPasswordChronicles"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedWebPasswordChronicles))
            End Get
        End Property

        ''' <summary>
        ''' The plural key "UserDefinedWebRegions" differs by one letter from the string key
        ''' "UserDefinedWebRegion". A slip in either key string would point that property at the
        ''' other stored value.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedWebRegions() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedWebRegions
            Get
                Return (CType(Me.Getter("UserDefinedWebRegions"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedWebRegions))
            End Get
        End Property

        ''' <summary>
        ''' Its name ends in List rather than a plural, but it is read the same way as the
        ''' collections above: one Getter call, one cast and no setter.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedAllHierarchyViewList() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedAllHierarchyViewList
            Get
                Return (CType(Me.Getter("UserDefinedAllHierarchyViewList"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedAllHierarchyViewList))
            End Get
        End Property

        ''' <summary>
        ''' Unrelated to the other view lists by key. Each is fetched on its own, and Nothing comes
        ''' back when nothing is stored.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedCampaignViewList() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCampaignViewList
            Get
                Return (CType(Me.Getter("UserDefinedCampaignViewList"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCampaignViewList))
            End Get
        End Property

        ''' <summary>
        ''' Separate from UserDefinedAllHierarchyViewList, with a distinct key and interface.
        ''' Neither is built from the other here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedCompanyHierarchyViewList() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyHierarchyViewList
            Get
                Return (CType(Me.Getter("UserDefinedCompanyHierarchyViewList"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCompanyHierarchyViewList))
            End Get
        End Property

        ''' <summary>
        ''' The key begins with UserDefinedObnoraView, like the other view collections in this
        ''' group, and must be passed to Getter exactly as written.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexCustomeraapes() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraapes
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewPelvinexCustomeraapes"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomeraapes))
            End Get
        End Property

        ''' <summary>
        ''' If a stored object does not implement this interface, the cast raises
        ''' InvalidCastException instead of returning Nothing.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexCustomerauditinfos() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerauditinfos
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewPelvinexCustomerauditinfos"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerauditinfos))
            End Get
        End Property

        ''' <summary>
        ''' Read through its own key. Reading it does not load the other
        ''' UserDefinedObnoraViewPelvinexCustomer collections through this class.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexCustomerothermbrinfos() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerothermbrinfos
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewPelvinexCustomerothermbrinfos"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerothermbrinfos))
            End Get
        End Property

        ''' <summary>
        ''' Only a getter. Callers work through the returned interface and cannot replace the object
        ''' through this property.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexCustomerplaninfos() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerplaninfos
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewPelvinexCustomerplaninfos"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexCustomerplaninfos))
            End Get
        End Property

        ''' <summary>
        ''' The key is passed to Getter in the exact letter case shown. No other property here uses
        ''' it.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewCrmsearchscreens() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCrmsearchscreens
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewCrmsearchscreens"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCrmsearchscreens))
            End Get
        End Property

        ''' <summary>
        ''' The key mixes letter case, with CRM360RELATIONSHIPEs partly in capitals, and is passed
        ''' to Getter exactly as shown.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs))
            End Get
        End Property

        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewCustomerCusActivities() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCustomerCusactivitiees
            Get
                ' The property name (CusActivities) and its interface type name (Cusactivitiees)
                ' differ. The Getter key follows the property name, not the type name.
                Return (CType(Me.Getter("UserDefinedObnoraViewCustomerCusActivities"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCustomerCusactivitiees))
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when nothing is stored under this key. The result is never replaced by
        ''' an empty collection here.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewSubscriptionActivesubscriptiones() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewSubscriptionActivesubscriptiones
            Get
                Return (CType(Me.Getter("UserDefinedObnoraViewSubscriptionActivesubscriptiones"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewSubscriptionActivesubscriptiones))
            End Get
        End Property

        ''' <summary>
        ''' The last of the view lists. Like the others, it is read-only and Overridable, and it is
        ''' fetched afresh on each read.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOpportunityViewList() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOpportunityViewList
            Get
                Return (CType(Me.Getter("UserDefinedOpportunityViewList"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedOpportunityViewList))
            End Get
        End Property

#End Region

    End Class

#End Region

End Namespace
