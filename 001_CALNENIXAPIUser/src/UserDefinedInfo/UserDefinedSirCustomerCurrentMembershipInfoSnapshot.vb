' Exposes one membership snapshot record as typed properties over columns held by the inherited
' BusinessObject. Each getter asks the base Getter for the value under a fixed column name and
' converts it with a VB conversion function, and each writable property hands the value to the
' base Setter under the same name. The class keeps no state of its own: the constructors only pick
' how the base starts out (empty, inside a collection with or without a DataRow, from a schema, or
' from serialized data). Some columns are exposed read-only, so this class offers no way to write
' them.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

    ''' <summary>
    ''' SerializableAttribute is not inherited, so any subclass that must be serialized needs its
    ''' own attribute as well as a constructor shaped like the serialization one below.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirCustomerCurrentMembershipInfoSnapshot
        Inherits BusinessObject
        Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot




        'Constructors
        '
        Public Sub New()
            ' Nothing is initialized here; whatever default state the base gives an object with no
            ' container, row or schema applies to every property below.
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passing Nothing as the row makes this the same as the two-argument overload called
            ' without a row. A maintainer changing base behaviour for a missing row affects both.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Container and row go to the base unchanged, and this class holds no reference to
            ' either. Property values read later come from whatever the base stores, not from
            ' fields here.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' The schema is forwarded as is; this class adds no columns and does not check that
            ' the schema contains the names used by the properties.
            MyBase.New(Schema)
        End Sub


        'SerializationConstructor.
        '
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Formatters call this exact signature when rebuilding an object that handles its own
            ' serialization. Because the class adds no fields, forwarding to the base is the whole
            ' job; a subclass that adds state must restore it after this call.
            MyBase.New(info, context)
        End Sub


        ' Properties
        '
        Public Overridable Property SnapshotDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotDate
            Get
                ' CDate turns Nothing into Date.MinValue instead of failing, so an unset value and
                ' a real minimum date look the same. A DBNull value cannot be converted by CDate
                ' and throws InvalidCastException.
                Return CDate(Getter("SnapshotDate"))
            End Get
            Set(ByVal Value As Date)
                ' The column name must match the getter's string exactly; a mismatch compiles fine
                ' and only shows up at run time as a value that never round-trips.
                Setter("SnapshotDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read-only here: there is no setter, so the value can only arrive through whatever the
        ''' base loads, such as a row given to the constructor.
        ''' </summary>
        Public Overridable ReadOnly Property SnapshotYear() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotYear
            Get
                ' If the stored value is a Double or Decimal, CInt rounds half to even, so 2.5
                ' becomes 2 and 3.5 becomes 4. A value outside the Int32 range raises
                ' OverflowException.
                Return CInt(Getter("SnapshotYear"))
            End Get
        End Property

        Public Overridable ReadOnly Property SnapshotMonth() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotMonth
            Get
                ' Same conversion rules as SnapshotYear. Nothing is done here to keep the value
                ' between 1 and 12 or consistent with SnapshotDate.
                Return CInt(Getter("SnapshotMonth"))
            End Get
        End Property

        Public Overridable ReadOnly Property SnapshotMonthDescription() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotMonthDescription
            Get
                ' CStr leaves Nothing as Nothing, so callers should test for Nothing rather than
                ' assume an empty string. A number stored in the column is formatted with the
                ' current culture.
                Return CStr(Getter("SnapshotMonthDescription"))
            End Get
        End Property

        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.MasterCustomerId
            Get
                ' Returned as stored; no trimming or case change happens, so comparisons by
                ' callers see the exact column text.
                Return CStr(Getter("MasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SubcustomerId
            Get
                ' CInt maps Nothing to 0, so a missing sub-customer and a real 0 cannot be told
                ' apart through this property.
                Return CInt(Getter("SubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property OrganizationId() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.OrganizationId
            Get
                ' Organization and unit are separate columns; setting one never changes the other.
                Return CStr(Getter("OrganizationId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationId", Value)
            End Set
        End Property

        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.OrganizationUnitId
            Get
                Return CStr(Getter("OrganizationUnitId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationUnitId", Value)
            End Set
        End Property

        Public Overridable Property BillMasterCustomerId() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.BillMasterCustomerId
            Get
                ' The billing pair mirrors MasterCustomerId and SubcustomerId but is stored
                ' independently, so nothing here keeps the billed customer equal to the member.
                Return CStr(Getter("BillMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("BillMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property BillSubcustomerId() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.BillSubcustomerId
            Get
                ' Same Nothing-to-0 behaviour as SubcustomerId.
                Return CInt(Getter("BillSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("BillSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property LabelName() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.LabelName
            Get
                Return CStr(Getter("LabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("LabelName", Value)
            End Set
        End Property

        Public Overridable Property BillLabelName() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.BillLabelName
            Get
                ' LabelName and BillLabelName are set independently, like the other bill columns.
                Return CStr(Getter("BillLabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("BillLabelName", Value)
            End Set
        End Property

        Public Overridable Property MemberGroup() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.MemberGroup
            Get
                ' MemberGroup and its description are two columns; updating the code does not
                ' refresh the description.
                Return CStr(Getter("MemberGroup"))
            End Get
            Set(ByVal Value As String)
                Setter("MemberGroup", Value)
            End Set
        End Property

        Public Overridable Property MembershipGroupDescription() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.MembershipGroupDescription
            Get
                Return CStr(Getter("MembershipGroupDescription"))
            End Get
            Set(ByVal Value As String)
                Setter("MembershipGroupDescription", Value)
            End Set
        End Property

        Public Overridable Property OrderDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.OrderDate
            Get
                ' Same CDate rules as SnapshotDate: Nothing gives Date.MinValue, DBNull throws.
                Return CDate(Getter("OrderDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("OrderDate", Value)
            End Set
        End Property

        Public Overridable Property Batch() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.Batch
            Get
                Return CStr(Getter("Batch"))
            End Get
            Set(ByVal Value As String)
                Setter("Batch", Value)
            End Set
        End Property

        Public Overridable Property NationalOrderNumber() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalOrderNumber
            Get
                Return CStr(Getter("NationalOrderNumber"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalOrderNumber", Value)
            End Set
        End Property

        Public Overridable Property NationalOrderLineNumber() As Decimal Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalOrderLineNumber
            Get
                ' The line number is Decimal, so a fractional value such as 2.5 comes back
                ' unrounded, unlike the Integer properties that go through CInt.
                Return CDec(Getter("NationalOrderLineNumber"))
            End Get
            Set(ByVal Value As Decimal)
                Setter("NationalOrderLineNumber", Value)
            End Set
        End Property

        Public Overridable Property NationalLevel1() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalLevel1
            Get
                ' The three level columns are independent strings; no hierarchy between them is
                ' checked here.
                Return CStr(Getter("NationalLevel1"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalLevel1", Value)
            End Set
        End Property

        Public Overridable Property NationalLevel2() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalLevel2
            Get
                Return CStr(Getter("NationalLevel2"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalLevel2", Value)
            End Set
        End Property

        Public Overridable Property NationalLevel3() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalLevel3
            Get
                Return CStr(Getter("NationalLevel3"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalLevel3", Value)
            End Set
        End Property

        Public Overridable Property NationalDescription() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalDescription
            Get
                Return CStr(Getter("NationalDescription"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalDescription", Value)
            End Set
        End Property

        Public Overridable Property NationalProductId() As Long Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalProductId
            Get
                ' CLng applies the same half-to-even rounding as CInt but over the Int64 range;
                ' Nothing becomes 0.
                Return CLng(Getter("NationalProductId"))
            End Get
            Set(ByVal Value As Long)
                Setter("NationalProductId", Value)
            End Set
        End Property

        Public Overridable Property NationalRateStructure() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalRateStructure
            Get
                Return CStr(Getter("NationalRateStructure"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalRateStructure", Value)
            End Set
        End Property

        Public Overridable Property NationalRateCode() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalRateCode
            Get
                Return CStr(Getter("NationalRateCode"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalRateCode", Value)
            End Set
        End Property

        Public Overridable Property InvoiceNumber() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.InvoiceNumber
            Get
                ' Stored as text, so leading zeros in an invoice number survive the round trip.
                Return CStr(Getter("InvoiceNumber"))
            End Get
            Set(ByVal Value As String)
                Setter("InvoiceNumber", Value)
            End Set
        End Property

        Public Overridable Property InvoiceDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.InvoiceDate
            Get
                Return CDate(Getter("InvoiceDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("InvoiceDate", Value)
            End Set
        End Property

        Public Overridable Property CycleBeginDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.CycleBeginDate
            Get
                ' Begin and end of the cycle are separate columns with no check here that the
                ' begin date precedes the end date.
                Return CDate(Getter("CycleBeginDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("CycleBeginDate", Value)
            End Set
        End Property

        Public Overridable Property CycleEndDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.CycleEndDate
            Get
                Return CDate(Getter("CycleEndDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("CycleEndDate", Value)
            End Set
        End Property

        Public Overridable Property GraceDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.GraceDate
            Get
                ' GraceDate is not derived from CycleEndDate; each is read and written on its own.
                Return CDate(Getter("GraceDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("GraceDate", Value)
            End Set
        End Property

        Public Overridable Property NationalSinceDate() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalSinceDate
            Get
                Return CDate(Getter("NationalSinceDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("NationalSinceDate", Value)
            End Set
        End Property

        Public Overridable Property FulfillStatusCode() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.FulfillStatusCode
            Get
                Return CStr(Getter("FulfillStatusCode"))
            End Get
            Set(ByVal Value As String)
                Setter("FulfillStatusCode", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.AddedOn
            Get
                ' The audit columns are plain read/write properties; nothing in this class fills
                ' AddedBy, AddedOn, ChangedBy or ChangedOn automatically.
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.ConcurrencyId
            Get
                ' This class neither increments nor compares the concurrency value; the setter
                ' writes whatever Long it is given.
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property NationalOriginalOrderNumber() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalOriginalOrderNumber
            Get
                Return CStr(Getter("NationalOriginalOrderNumber"))
            End Get
            Set(ByVal Value As String)
                Setter("NationalOriginalOrderNumber", Value)
            End Set
        End Property

        Public Overridable Property NationalOriginalOrderLineNumber() As Decimal Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NationalOriginalOrderLineNumber
            Get
                ' Decimal like NationalOrderLineNumber, so it keeps any fractional part.
                Return CDec(Getter("NationalOriginalOrderLineNumber"))
            End Get
            Set(ByVal Value As Decimal)
                Setter("NationalOriginalOrderLineNumber", Value)
            End Set
        End Property

        Public Overridable ReadOnly Property SnapshotTerm() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotTerm
            Get
                ' Read-only text term for the snapshot; like the other read-only columns it can
                ' only be populated by the base.
                Return CStr(Getter("SnapshotTerm"))
            End Get
        End Property

        Public Overridable ReadOnly Property RelativeTerm() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.RelativeTerm
            Get
                ' RelativeTerm, PreviousTerm and NextTerm are three read-only columns; this class
                ' does no arithmetic between them, so for example PreviousTerm is not computed as
                ' RelativeTerm minus one here.
                Return CInt(Getter("RelativeTerm"))
            End Get
        End Property

        Public Overridable ReadOnly Property PreviousTerm() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.PreviousTerm
            Get
                Return CInt(Getter("PreviousTerm"))
            End Get
        End Property

        Public Overridable ReadOnly Property NextTerm() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.NextTerm
            Get
                Return CInt(Getter("NextTerm"))
            End Get
        End Property

        Public Overridable Property Status() As String Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.Status
            Get
                ' Status is free text at this level; any value, including Nothing, is passed to
                ' the base Setter unchecked.
                Return CStr(Getter("Status"))
            End Get
            Set(ByVal Value As String)
                Setter("Status", Value)
            End Set
        End Property

        Public Overridable ReadOnly Property SnapshotMonthSort() As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot.SnapshotMonthSort
            Get
                ' A separate integer column from SnapshotMonth; neither is derived from the other
                ' in this class, so callers ordering by month should pick the one the data source
                ' fills.
                Return CInt(Getter("SnapshotMonthSort"))
            End Get
        End Property

    End Class
End Namespace
