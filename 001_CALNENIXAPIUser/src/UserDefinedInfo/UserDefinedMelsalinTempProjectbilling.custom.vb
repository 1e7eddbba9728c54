' Exposes one record as a set of strongly typed, overridable properties on top of the
' BusinessObject base class. Each property hands a string key, identical to the property name, to
' the inherited Getter and Setter. The values therefore live in whatever store the base class
' keeps, not in fields of this class. Reads convert the returned Object with CType, so type
' mismatches surface at read time, while writes pass the value through as Object. The constructors
' only choose which base constructor sets up that store: standalone, tied to a collection, bound
' to a DataRow, built from a schema, or rebuilt during deserialization.
#Region "imports"

Imports System
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

#End Region

Namespace UserDefinedInfo

    ''' <summary>
    ''' Class declaration.
    ''' </summary>

    <Serializable()> _
    Public Class UserDefinedMelsalinTempProjectbilling
        Inherits BusinessObject
        Implements IUserDefinedMelsalinTempProjectbilling

#Region " Constructors "

        ''' <summary>
        ''' Constructor.
        ''' </summary>		

        Public Sub New()
            ' Builds a standalone instance with no container, row or schema; all initialization is
            ' left to the base class.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="Container"></param>		

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so this is the same as calling the two-argument
            ' constructor with no DataRow: the object joins the collection without starting from
            ' existing row data.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="Container"></param>
        ''' <param name="Row"></param>		

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Binds the object to an existing DataRow as well as a collection, so the properties
            ' below read and write through whatever the base class does with that row.
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="Schema"></param>		

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the object from a schema alone, with no container or row; the schema goes to
            ' the base class untouched.
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>		

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Matches the (SerializationInfo, StreamingContext) signature that .NET serialization
            ' looks for when it rebuilds an ISerializable object; both arguments go to the base
            ' class unchanged, so any restored state comes from its logic.
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Column Properties"

        ''' <summary>
        ''' Every property in this region follows the same pattern. The string key must match the
        ''' column name the base class uses, and renaming the property does not change that key.
        ''' Overridable lets a subclass wrap checks or defaults around a single column.
        ''' </summary>
        Public Overridable Property RunId() As String Implements IUserDefinedMelsalinTempProjectbilling.RunId
            Get
                ' CType from Object to String converts non-string values, so a boxed Long 42 comes
                ' back as "42"; a Nothing result stays Nothing rather than becoming an empty
                ' string.
                Return CType(Getter("RunId"), String)
            End Get
            Set(ByVal Value As String)
                ' The value is passed on as-is, including Nothing; no trimming, length limit or
                ' format check is applied here.
                Setter("RunId", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipId() As Long Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipId
            Get
                ' CType(Object, Long) converts numerically rather than just unboxing. A boxed
                ' Integer 7 becomes 7L, a boxed Decimal 2.5 rounds to 2 under banker's rounding,
                ' and a Nothing result becomes 0.
                Return CType(Getter("TimeSlipId"), Long)
            End Get
            Set(ByVal Value As Long)
                ' Zero is written like any other Long, so nothing at this level treats 0 as
                ' meaning unset.
                Setter("TimeSlipId", Value)
            End Set
        End Property

        Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinTempProjectbilling.ProjectId
            Get
                ' Uses the same Long conversion as TimeSlipId. Because Nothing reads back as 0, a
                ' caller cannot tell an unset ProjectId from a stored 0 through this property.
                Return CType(Getter("ProjectId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ProjectId", Value)
            End Set
        End Property

        Public Overridable Property ProjectCustomerId() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectCustomerId
            Get
                ' Customer identifiers in this class are strings, unlike the Long project and time
                ' slip ids, so they are compared and stored as text, not as numbers.
                Return CType(Getter("ProjectCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectCustomerId", Value)
            End Set
        End Property

        Public Overridable Property ProjectName() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectName
            Get
                Return CType(Getter("ProjectName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectName", Value)
            End Set
        End Property

        ''' <summary>
        ''' Each address line is its own column; nothing here joins the lines or requires
        ''' ProjectAddress2 to be empty when ProjectAddress1 is.
        ''' </summary>
        Public Overridable Property ProjectAddress1() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectAddress1
            Get
                Return CType(Getter("ProjectAddress1"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectAddress1", Value)
            End Set
        End Property

        Public Overridable Property ProjectAddress2() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectAddress2
            Get
                Return CType(Getter("ProjectAddress2"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectAddress2", Value)
            End Set
        End Property

        Public Overridable Property ProjectCityStateZip() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectCityStateZip
            Get
                ' City, state and zip share one string column; this class neither splits it nor
                ' checks its format.
                Return CType(Getter("ProjectCityStateZip"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectCityStateZip", Value)
            End Set
        End Property

        Public Overridable Property BillCustomerId() As String Implements IUserDefinedMelsalinTempProjectbilling.BillCustomerId
            Get
                ' The Bill, Attn and TimeSlip groups repeat the id-and-name pattern of the Project
                ' group. Each column is read and written independently, so keeping a
                ' BillCustomerId consistent with BillName is up to the caller.
                Return CType(Getter("BillCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BillCustomerId", Value)
            End Set
        End Property

        Public Overridable Property BillName() As String Implements IUserDefinedMelsalinTempProjectbilling.BillName
            Get
                Return CType(Getter("BillName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BillName", Value)
            End Set
        End Property

        Public Overridable Property BillAddress1() As String Implements IUserDefinedMelsalinTempProjectbilling.BillAddress1
            Get
                Return CType(Getter("BillAddress1"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BillAddress1", Value)
            End Set
        End Property

        Public Overridable Property BillAddress2() As String Implements IUserDefinedMelsalinTempProjectbilling.BillAddress2
            Get
                Return CType(Getter("BillAddress2"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BillAddress2", Value)
            End Set
        End Property

        Public Overridable Property BillCityStateZip() As String Implements IUserDefinedMelsalinTempProjectbilling.BillCityStateZip
            Get
                Return CType(Getter("BillCityStateZip"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BillCityStateZip", Value)
            End Set
        End Property

        Public Overridable Property AttnCustomerId() As String Implements IUserDefinedMelsalinTempProjectbilling.AttnCustomerId
            Get
                ' The Attn group has only an id and a name, with no address columns, unlike the
                ' Project and Bill groups.
                Return CType(Getter("AttnCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AttnCustomerId", Value)
            End Set
        End Property

        Public Overridable Property AttnName() As String Implements IUserDefinedMelsalinTempProjectbilling.AttnName
            Get
                Return CType(Getter("AttnName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AttnName", Value)
            End Set
        End Property

        Public Overridable Property ProjectCode() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectCode
            Get
                Return CType(Getter("ProjectCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectCode", Value)
            End Set
        End Property

        Public Overridable Property ProjectType() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectType
            Get
                ' ProjectType, ProjectCode and ProjectStatus are free strings; no list of allowed
                ' values is enforced at this level.
                Return CType(Getter("ProjectType"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectType", Value)
            End Set
        End Property

        Public Overridable Property ProjectDescription() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectDescription
            Get
                Return CType(Getter("ProjectDescription"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectDescription", Value)
            End Set
        End Property

        Public Overridable Property ProjectStatus() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectStatus
            Get
                Return CType(Getter("ProjectStatus"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectStatus", Value)
            End Set
        End Property

        Public Overridable Property ProjectStartDate() As Date Implements IUserDefinedMelsalinTempProjectbilling.ProjectStartDate
            Get
                ' CType(Object, Date) accepts a boxed Date, or a date string parsed under the
                ' current culture. A Nothing result becomes Date.MinValue, which callers may need
                ' to treat as "no date".
                Return CType(Getter("ProjectStartDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ProjectStartDate", Value)
            End Set
        End Property

        Public Overridable Property ProjectEndDate() As Date Implements IUserDefinedMelsalinTempProjectbilling.ProjectEndDate
            Get
                ' ProjectEndDate is independent of ProjectStartDate; nothing here keeps the end on
                ' or after the start.
                Return CType(Getter("ProjectEndDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ProjectEndDate", Value)
            End Set
        End Property

        Public Overridable Property ProjectOwner() As String Implements IUserDefinedMelsalinTempProjectbilling.ProjectOwner
            Get
                Return CType(Getter("ProjectOwner"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ProjectOwner", Value)
            End Set
        End Property

        Public Overridable Property RMAThreshold() As Long Implements IUserDefinedMelsalinTempProjectbilling.RMAThreshold
            Get
                ' Reads with the same Long conversion, so a stored fractional value such as 12.5
                ' comes back as 12 under banker's rounding.
                Return CType(Getter("RMAThreshold"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("RMAThreshold", Value)
            End Set
        End Property

        Public Overridable Property BilledOrderNumber() As String Implements IUserDefinedMelsalinTempProjectbilling.BilledOrderNumber
            Get
                Return CType(Getter("BilledOrderNumber"), String)
            End Get
            Set(ByVal Value As String)
                Setter("BilledOrderNumber", Value)
            End Set
        End Property

        Public Overridable Property BilledOrderLine() As Decimal Implements IUserDefinedMelsalinTempProjectbilling.BilledOrderLine
            Get
                ' BilledOrderLine is Decimal rather than an integer type, so a value such as 1.5
                ' survives a round trip unrounded, while a Nothing result reads back as 0D.
                Return CType(Getter("BilledOrderLine"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("BilledOrderLine", Value)
            End Set
        End Property

        Public Overridable Property OrderDate() As Date Implements IUserDefinedMelsalinTempProjectbilling.OrderDate
            Get
                ' Uses the same Date conversion as ProjectStartDate, so an unset OrderDate also
                ' reads as Date.MinValue instead of failing.
                Return CType(Getter("OrderDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("OrderDate", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipCustomerId() As String Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipCustomerId
            Get
                Return CType(Getter("TimeSlipCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("TimeSlipCustomerId", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipName() As String Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipName
            Get
                Return CType(Getter("TimeSlipName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("TimeSlipName", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipDate() As Date Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipDate
            Get
                ' TimeSlipDate has no enforced relation to OrderDate or to the project start and
                ' end dates; each of these date columns is set independently.
                Return CType(Getter("TimeSlipDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("TimeSlipDate", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipDescription() As String Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipDescription
            Get
                Return CType(Getter("TimeSlipDescription"), String)
            End Get
            Set(ByVal Value As String)
                Setter("TimeSlipDescription", Value)
            End Set
        End Property

        Public Overridable Property PrivilegedInfo() As String Implements IUserDefinedMelsalinTempProjectbilling.PrivilegedInfo
            Get
                Return CType(Getter("PrivilegedInfo"), String)
            End Get
            Set(ByVal Value As String)
                Setter("PrivilegedInfo", Value)
            End Set
        End Property

        Public Overridable Property TimeSlipContact() As String Implements IUserDefinedMelsalinTempProjectbilling.TimeSlipContact
            Get
                Return CType(Getter("TimeSlipContact"), String)
            End Get
            Set(ByVal Value As String)
                Setter("TimeSlipContact", Value)
            End Set
        End Property

        Public Overridable Property ReportedHours() As Decimal Implements IUserDefinedMelsalinTempProjectbilling.ReportedHours
            Get
                ' ReportedHours and BillableHours are separate Decimal columns. Nothing here
                ' derives one from the other or requires billable hours to stay at or below
                ' reported hours.
                Return CType(Getter("ReportedHours"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("ReportedHours", Value)
            End Set
        End Property

        Public Overridable Property BillableHours() As Decimal Implements IUserDefinedMelsalinTempProjectbilling.BillableHours
            Get
                Return CType(Getter("BillableHours"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("BillableHours", Value)
            End Set
        End Property

        Public Overridable Property RateUsed() As Decimal Implements IUserDefinedMelsalinTempProjectbilling.RateUsed
            Get
                ' Reads through CType(Object, Decimal), so a boxed Double or Integer rate is
                ' converted, and a Nothing result becomes 0D.
                Return CType(Getter("RateUsed"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("RateUsed", Value)
            End Set
        End Property

        Public Overridable Property ExtendedRate() As Decimal Implements IUserDefinedMelsalinTempProjectbilling.ExtendedRate
            Get
                ' ExtendedRate is stored exactly as given. The class does no arithmetic between
                ' columns, so changing BillableHours or RateUsed leaves this value as it was.
                Return CType(Getter("ExtendedRate"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("ExtendedRate", Value)
            End Set
        End Property

        Public Overridable Property StaffRole() As String Implements IUserDefinedMelsalinTempProjectbilling.StaffRole
            Get
                ' StaffRole, StaffName and Category are plain strings with no lookup or validation
                ' in this class.
                Return CType(Getter("StaffRole"), String)
            End Get
            Set(ByVal Value As String)
                Setter("StaffRole", Value)
            End Set
        End Property

        Public Overridable Property StaffName() As String Implements IUserDefinedMelsalinTempProjectbilling.StaffName
            Get
                Return CType(Getter("StaffName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("StaffName", Value)
            End Set
        End Property

        Public Overridable Property Category() As String Implements IUserDefinedMelsalinTempProjectbilling.Category
            Get
                Return CType(Getter("Category"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Category", Value)
            End Set
        End Property

        Public Overridable Property RMAUsedFlag() As Boolean Implements IUserDefinedMelsalinTempProjectbilling.RMAUsedFlag
            Get
                ' CType(Object, Boolean) maps numbers by a zero test. A boxed 0 reads False, a
                ' boxed 1 or -1 reads True, and a Nothing result reads False.
                Return CType(Getter("RMAUsedFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("RMAUsedFlag", Value)
            End Set
        End Property

        Public Overridable Property BilledFlag() As Boolean Implements IUserDefinedMelsalinTempProjectbilling.BilledFlag
            Get
                ' Because Nothing reads as False, an unset BilledFlag cannot be told apart from
                ' one explicitly set to False through this property.
                Return CType(Getter("BilledFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("BilledFlag", Value)
            End Set
        End Property

        Public Overridable Property CrossoverFlag() As Boolean Implements IUserDefinedMelsalinTempProjectbilling.CrossoverFlag
            Get
                ' CrossoverFlag uses the same Boolean conversion as the other two flags. The three
                ' flags are stored independently, and setting one never changes another.
                Return CType(Getter("CrossoverFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("CrossoverFlag", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinTempProjectbilling.AddedBy
            Get
                ' AddedBy, AddedOn, ChangedBy and ChangedOn are ordinary public setters. Nothing
                ' in this class fills them in, so they hold whatever the caller or the base class
                ' writes.
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinTempProjectbilling.AddedOn
            Get
                Return CType(Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinTempProjectbilling.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinTempProjectbilling.ChangedOn
            Get
                ' ChangedOn uses the same Date conversion, so a record whose change time was never
                ' written reads Date.MinValue here.
                Return CType(Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinTempProjectbilling.ConcurrencyId
            Get
                ' ConcurrencyId uses the same Long conversion and, like every other column, has a
                ' public setter; this class neither increments nor compares it.
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property


#End Region

    End Class

End Namespace
