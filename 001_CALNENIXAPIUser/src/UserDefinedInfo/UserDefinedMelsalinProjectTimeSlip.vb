' Exposes a single time-slip record as a serializable business object whose typed properties are
' thin wrappers over a field store inherited from BusinessObject. Each property reads with Getter
' and writes with Setter, either directly or through another property, keyed by a string literal
' equal to its own name, so this class keeps no state in fields of its own. StateCode and Status
' hold ICode objects and each has a String companion. The companion returns the code's Code text,
' or String.Empty when none is held, and assigns by looking text up through the current code's
' List. The constructors only forward a container, a data row, a schema or serialization state to
' the base, which decides where field values come from.
Imports CALNENIX.API.Core
Namespace UserDefinedInfo

    ''' <summary>
    ''' The attribute marks the type for .NET runtime serialization; together with the constructor
    ''' taking SerializationInfo and StreamingContext it lets an instance be rebuilt from stored
    ''' state, which is passed straight to BusinessObject.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinProjectTimeSlip
        Inherits BusinessObject
        Implements IUserDefinedMelsalinProjectTimeSlip

        ''' <summary>
        ''' Does nothing of its own and relies on the implicit base constructor call, so whatever
        ''' BusinessObject's default constructor sets up is the only initialisation.
        ''' </summary>
        Public Sub New()
            ' <TIMSStemplate:constructor type="Default" subsys="User"/>
        End Sub
        ''' <summary>
        ''' Passes Nothing as the row, so the object joins the collection without source data and
        ''' its fields hold only what later Setter calls or the base provide.
        ''' </summary>
        Public Sub New(Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
            ' <TIMSStemplate:constructor type="Container" subsys="User"/>
        End Sub
        ''' <summary>
        ''' Binds the object to a collection and a System.Data.DataRow; the row is handed to the
        ''' base unchanged, and the accessors below never touch it themselves, only Getter and
        ''' Setter.
        ''' </summary>
        Public Sub New(Container As IBusinessObjectCollection, Row As System.Data.DataRow)
            MyBase.New(Container, Row)
            ' <TIMSStemplate:constructor type="ContainerData" subsys="User"/>
        End Sub
        ''' <summary>
        ''' Builds the object from an ISchema alone, with no container; which fields exist then
        ''' depends on how the base handles that schema.
        ''' </summary>
        Public Sub New(Schema As ISchema)
            MyBase.New(Schema)
            ' <TIMSStemplate:constructor type="Data" subsys="User"/>
        End Sub
        ''' <summary>
        ''' The signature matches the one .NET serialization calls to rebuild an ISerializable
        ''' object, and all stored state goes to the base constructor.
        ''' </summary>
        Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' <TIMSStemplate:constructor type="Serializer" subsys="User"/>
        End Sub

        ''' <summary>
        ''' Each plain property below has this shape: get returns Getter with the property's own
        ''' name as a literal, and set passes that literal and the value to Setter. The key is a
        ''' literal, so renaming a property does not rename its stored field, and the get and set
        ''' literals must match for a value to round-trip.
        ''' </summary>
        Public Overridable Property ProjectStatus As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ProjectStatus
            Get
                Return Getter("ProjectStatus")
            End Get
            Set(Value As System.String)
                Setter("ProjectStatus", Value)
            End Set
        End Property

        ''' <summary>
        ''' TimeSlipId and ProjectId are Int64 values under separate keys; nothing in this class
        ''' ties one to the other or generates either.
        ''' </summary>
        Public Overridable Property TimeSlipId As System.Int64 Implements IUserDefinedMelsalinProjectTimeSlip.TimeSlipId
            Get
                Return Getter("TimeSlipId")
            End Get
            Set(Value As System.Int64)
                Setter("TimeSlipId", Value)
            End Set
        End Property

        Public Overridable Property ProjectId As System.Int64 Implements IUserDefinedMelsalinProjectTimeSlip.ProjectId
            Get
                Return Getter("ProjectId")
            End Get
            Set(Value As System.Int64)
                Setter("ProjectId", Value)
            End Set
        End Property

        ''' <summary>
        ''' ProjectCode, ProjectStatus, ProjectType and ProjectOwner are separate strings kept next
        ''' to ProjectId; none is derived from ProjectId here, so changing the id leaves them as
        ''' they were.
        ''' </summary>
        Public Overridable Property ProjectCode As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ProjectCode
            Get
                Return Getter("ProjectCode")
            End Get
            Set(Value As System.String)
                Setter("ProjectCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' StaffUserId and OldStaffUserId further down are independent; assigning StaffUserId does
        ''' not copy the previous value into OldStaffUserId, so a caller wanting that history must
        ''' set both.
        ''' </summary>
        Public Overridable Property StaffUserId As System.String Implements IUserDefinedMelsalinProjectTimeSlip.StaffUserId
            Get
                Return Getter("StaffUserId")
            End Get
            Set(Value As System.String)
                Setter("StaffUserId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Member and subsidiary customers are each identified by a String master id plus an Int32
        ''' sub id, four keys in all, and each setter stores its part alone without checking that a
        ''' pair is complete.
        ''' </summary>
        Public Overridable Property MemberMasterCustomerId As System.String Implements IUserDefinedMelsalinProjectTimeSlip.MemberMasterCustomerId
            Get
                Return Getter("MemberMasterCustomerId")
            End Get
            Set(Value As System.String)
                Setter("MemberMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property MemberSubcustomerId As System.Int32 Implements IUserDefinedMelsalinProjectTimeSlip.MemberSubcustomerId
            Get
                Return Getter("MemberSubcustomerId")
            End Get
            Set(Value As System.Int32)
                Setter("MemberSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubsidiaryMasterCustomerId As System.String Implements IUserDefinedMelsalinProjectTimeSlip.SubsidiaryMasterCustomerId
            Get
                Return Getter("SubsidiaryMasterCustomerId")
            End Get
            Set(Value As System.String)
                Setter("SubsidiaryMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubsidiarySubcustomerId As System.Int32 Implements IUserDefinedMelsalinProjectTimeSlip.SubsidiarySubcustomerId
            Get
                Return Getter("SubsidiarySubcustomerId")
            End Get
            Set(Value As System.Int32)
                Setter("SubsidiarySubcustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' TimeSlipDate is stored exactly as assigned, with no time-of-day stripping or range check
        ''' in this class.
        ''' </summary>
        Public Overridable Property TimeSlipDate As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.TimeSlipDate
            Get
                Return Getter("TimeSlipDate")
            End Get
            Set(Value As System.DateTime)
                Setter("TimeSlipDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' ReportedHours and BillableHours are separate Decimal fields and neither is computed from
        ''' the other; for example, setting ReportedHours to 8 while BillableHours is 6 leaves
        ''' BillableHours at 6.
        ''' </summary>
        Public Overridable Property ReportedHours As System.Decimal Implements IUserDefinedMelsalinProjectTimeSlip.ReportedHours
            Get
                Return Getter("ReportedHours")
            End Get
            Set(Value As System.Decimal)
                Setter("ReportedHours", Value)
            End Set
        End Property

        Public Overridable Property BillableHours As System.Decimal Implements IUserDefinedMelsalinProjectTimeSlip.BillableHours
            Get
                Return Getter("BillableHours")
            End Get
            Set(Value As System.Decimal)
                Setter("BillableHours", Value)
            End Set
        End Property

        ''' <summary>
        ''' StateCodeString below is a text view of this same key, so the object and its text always
        ''' come from one stored field.
        ''' </summary>
        Public Overridable Property StateCode As ICode Implements IUserDefinedMelsalinProjectTimeSlip.StateCode
            Get
                Return Getter("StateCode")
            End Get
            Set(Value As ICode)
                Setter("StateCode", Value)
            End Set
        End Property

        Public Overridable Property StateCodeString As String Implements IUserDefinedMelsalinProjectTimeSlip.StateCodeString
            Get
                ' Reads the raw field with Getter rather than through the Overridable StateCode
                ' property, so a subclass override of StateCode does not change what this getter
                ' returns.
                Dim x As ICode = Getter("StateCode")
                ' A missing code yields String.Empty instead of Nothing; an unset field reads as
                ' "" while a code whose Code is "A" reads as "A".
                If x Is Nothing Then
                    Return String.Empty
                Else
                    Return x.Code
                End If
            End Get
            Set(value As String)
                ' Resolves the text through the List reached from the ICode currently in
                ' StateCode, converts the match with ToCodeObject, and assigns through the
                ' StateCode property. An override of StateCode's setter therefore applies here,
                ' and the current value is read first and only then replaced.
                StateCode = StateCode.List(value).ToCodeObject
            End Set
        End Property

        Public Overridable Property StaffRole As System.String Implements IUserDefinedMelsalinProjectTimeSlip.StaffRole
            Get
                Return Getter("StaffRole")
            End Get
            Set(Value As System.String)
                Setter("StaffRole", Value)
            End Set
        End Property

        Public Overridable Property ServiceCode As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ServiceCode
            Get
                Return Getter("ServiceCode")
            End Get
            Set(Value As System.String)
                Setter("ServiceCode", Value)
            End Set
        End Property

        Public Overridable Property ActivityCode As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ActivityCode
            Get
                Return Getter("ActivityCode")
            End Get
            Set(Value As System.String)
                Setter("ActivityCode", Value)
            End Set
        End Property

        Public Overridable Property Contact As System.String Implements IUserDefinedMelsalinProjectTimeSlip.Contact
            Get
                Return Getter("Contact")
            End Get
            Set(Value As System.String)
                Setter("Contact", Value)
            End Set
        End Property

        Public Overridable Property Description As System.String Implements IUserDefinedMelsalinProjectTimeSlip.Description
            Get
                Return Getter("Description")
            End Get
            Set(Value As System.String)
                Setter("Description", Value)
            End Set
        End Property

        ''' <summary>
        ''' Status follows the same pattern as StateCode: an ICode field with a String companion.
        ''' </summary>
        Public Overridable Property Status As ICode Implements IUserDefinedMelsalinProjectTimeSlip.Status
            Get
                Return Getter("Status")
            End Get
            Set(Value As ICode)
                Setter("Status", Value)
            End Set
        End Property

        Public Overridable Property StatusString As String Implements IUserDefinedMelsalinProjectTimeSlip.StatusString
            Get
                ' Reads the Status key directly, bypassing any override of the Status property,
                ' and maps a missing code to String.Empty.
                Dim x As ICode = Getter("Status")
                If x Is Nothing Then
                    Return String.Empty
                Else
                    Return x.Code
                End If
            End Get
            Set(value As String)
                ' Looks the text up through the List of the code currently in Status and assigns
                ' through the Status property; StatusString and StateCodeString each write only
                ' their own key, so setting one leaves the other code unchanged.
                Status = Status.List(value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' ApprovedDate and ApprovedBy further down are set independently; nothing here fills one
        ''' when the other is assigned.
        ''' </summary>
        Public Overridable Property ApprovedDate As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.ApprovedDate
            Get
                Return Getter("ApprovedDate")
            End Get
            Set(Value As System.DateTime)
                Setter("ApprovedDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' RevisionFlag, RevisionDate and RevisionReason are three separate keys; turning the flag
        ''' on does not stamp a date or require a reason in this class.
        ''' </summary>
        Public Overridable Property RevisionFlag As System.Boolean Implements IUserDefinedMelsalinProjectTimeSlip.RevisionFlag
            Get
                Return Getter("RevisionFlag")
            End Get
            Set(Value As System.Boolean)
                Setter("RevisionFlag", Value)
            End Set
        End Property

        Public Overridable Property RevisionDate As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.RevisionDate
            Get
                Return Getter("RevisionDate")
            End Get
            Set(Value As System.DateTime)
                Setter("RevisionDate", Value)
            End Set
        End Property

        Public Overridable Property RevisionReason As System.String Implements IUserDefinedMelsalinProjectTimeSlip.RevisionReason
            Get
                Return Getter("RevisionReason")
            End Get
            Set(Value As System.String)
                Setter("RevisionReason", Value)
            End Set
        End Property

        Public Overridable Property RevisedAppliedOrderNumber As System.String Implements IUserDefinedMelsalinProjectTimeSlip.RevisedAppliedOrderNumber
            Get
                Return Getter("RevisedAppliedOrderNumber")
            End Get
            Set(Value As System.String)
                Setter("RevisedAppliedOrderNumber", Value)
            End Set
        End Property

        ''' <summary>
        ''' BilledOrderNumber is a String and BilledLineNumber is a Decimal, stored apart, so an
        ''' order number without a line number is accepted here.
        ''' </summary>
        Public Overridable Property BilledOrderNumber As System.String Implements IUserDefinedMelsalinProjectTimeSlip.BilledOrderNumber
            Get
                Return Getter("BilledOrderNumber")
            End Get
            Set(Value As System.String)
                Setter("BilledOrderNumber", Value)
            End Set
        End Property

        Public Overridable Property BilledLineNumber As System.Decimal Implements IUserDefinedMelsalinProjectTimeSlip.BilledLineNumber
            Get
                Return Getter("BilledLineNumber")
            End Get
            Set(Value As System.Decimal)
                Setter("BilledLineNumber", Value)
            End Set
        End Property

        Public Overridable Property StaffBillingDate As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.StaffBillingDate
            Get
                Return Getter("StaffBillingDate")
            End Get
            Set(Value As System.DateTime)
                Setter("StaffBillingDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' AddedBy, AddedOn, ChangedBy and ChangedOn are ordinary read-write fields; this class
        ''' never sets them itself, so any stamping has to come from a caller or the base.
        ''' </summary>
        Public Overridable Property AddedBy As System.String Implements IUserDefinedMelsalinProjectTimeSlip.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(Value As System.String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(Value As System.DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(Value As System.String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(Value As System.DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' ConcurrencyId is read and written like any other field; this class applies no increment
        ''' or comparison to it.
        ''' </summary>
        Public Overridable Property ConcurrencyId As System.Int64 Implements IUserDefinedMelsalinProjectTimeSlip.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(Value As System.Int64)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property ProjectOwner As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ProjectOwner
            Get
                Return Getter("ProjectOwner")
            End Get
            Set(Value As System.String)
                Setter("ProjectOwner", Value)
            End Set
        End Property

        ''' <summary>
        ''' Has only a get accessor, so through this class and its interface BilledFlag can be read
        ''' but not assigned; its value can change only by means outside this class.
        ''' </summary>
        Public Overridable ReadOnly Property BilledFlag As System.String Implements IUserDefinedMelsalinProjectTimeSlip.BilledFlag
            Get
                Return Getter("BilledFlag")
            End Get
        End Property

        ''' <summary>
        ''' Both accessors pass the value through unchanged, with no filtering or masking here.
        ''' </summary>
        Public Overridable Property PrivilegedInfo As System.String Implements IUserDefinedMelsalinProjectTimeSlip.PrivilegedInfo
            Get
                Return Getter("PrivilegedInfo")
            End Get
            Set(Value As System.String)
                Setter("PrivilegedInfo", Value)
            End Set
        End Property

        Public Overridable Property RoleCode As System.String Implements IUserDefinedMelsalinProjectTimeSlip.RoleCode
            Get
                Return Getter("RoleCode")
            End Get
            Set(Value As System.String)
                Setter("RoleCode", Value)
            End Set
        End Property

        Public Overridable Property OldStaffUserId As System.String Implements IUserDefinedMelsalinProjectTimeSlip.OldStaffUserId
            Get
                Return Getter("OldStaffUserId")
            End Get
            Set(Value As System.String)
                Setter("OldStaffUserId", Value)
            End Set
        End Property

        Public Overridable Property ApprovedBy As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ApprovedBy
            Get
                Return Getter("ApprovedBy")
            End Get
            Set(Value As System.String)
                Setter("ApprovedBy", Value)
            End Set
        End Property

        Public Overridable Property ProjectType As System.String Implements IUserDefinedMelsalinProjectTimeSlip.ProjectType
            Get
                Return Getter("ProjectType")
            End Get
            Set(Value As System.String)
                Setter("ProjectType", Value)
            End Set
        End Property

        ''' <summary>
        ''' MemberName is stored beside the member ids, not looked up from them; changing
        ''' MemberMasterCustomerId leaves MemberName as it was.
        ''' </summary>
        Public Overridable Property MemberName As System.String Implements IUserDefinedMelsalinProjectTimeSlip.MemberName
            Get
                Return Getter("MemberName")
            End Get
            Set(Value As System.String)
                Setter("MemberName", Value)
            End Set
        End Property

        ''' <summary>
        ''' CrossoverFlag and RMAUsed are Boolean fields read and written as they stand, with no
        ''' link between them.
        ''' </summary>
        Public Overridable Property CrossoverFlag As System.Boolean Implements IUserDefinedMelsalinProjectTimeSlip.CrossoverFlag
            Get
                Return Getter("CrossoverFlag")
            End Get
            Set(Value As System.Boolean)
                Setter("CrossoverFlag", Value)
            End Set
        End Property

        Public Overridable Property RMAUsed As System.Boolean Implements IUserDefinedMelsalinProjectTimeSlip.RMAUsed
            Get
                Return Getter("RMAUsed")
            End Get
            Set(Value As System.Boolean)
                Setter("RMAUsed", Value)
            End Set
        End Property

        ''' <summary>
        ''' HourTnsfrDate is set independently of TimeSlipDate; nothing here orders or compares the
        ''' two dates.
        ''' </summary>
        Public Overridable Property HourTnsfrDate As System.DateTime Implements IUserDefinedMelsalinProjectTimeSlip.HourTnsfrDate
            Get
                Return Getter("HourTnsfrDate")
            End Get
            Set(Value As System.DateTime)
                Setter("HourTnsfrDate", Value)
            End Set
        End Property

    End Class
End Namespace
