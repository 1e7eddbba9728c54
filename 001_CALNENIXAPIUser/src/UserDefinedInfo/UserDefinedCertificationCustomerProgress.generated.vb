' Holds one record of a customer's progress toward a certification requirement as a business
' object whose values live in inherited storage, not in fields of its own. Each getter calls the
' base Getter with the property's own name as the key and converts the result with CType. Each
' setter passes the value to Setter under that same key. The constructors only forward to
' BusinessObject. They cover creating the object empty, inside a container collection with or
' without a DataRow, from a schema, and by deserialization.
Option Strict Off
Option Explicit On 
Imports CALNENIX.API.Core
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

#Region " UserDefinedCertificationCustomerProgress "

    ''' <summary>
    ''' No fields are declared, so the key strings are the only link between a property and its
    ''' stored value; the Get and Set side of each property must keep the same key.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCertificationCustomerProgress 
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedCertificationCustomerProgress

#Region " IUserDefinedCertificationCustomerProgress "

        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCertificationCustomerProgress.MasterCustomerId
            Get
                ' With a String target, a Nothing from Getter comes back as Nothing, not as an
                ' empty string.
                Return CType( Getter("MasterCustomerId"), String )
            End Get
            Set(ByVal Value As String)
                ' Setter receives the key and the value exactly as given; this class does no
                ' trimming or validation of MasterCustomerId.
                Setter("MasterCustomerId", Value)
            End Set
        End Property
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCertificationCustomerProgress.SubcustomerId
            Get
                ' If Getter returns Nothing, CType gives 0 here, so an unset SubcustomerId reads
                ' the same as an explicit 0.
                Return CType( Getter("SubcustomerId"), Integer )
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property
        Public Overridable Property CertificationCode() As String Implements IUserDefinedCertificationCustomerProgress.CertificationCode
            Get
                Return CType( Getter("CertificationCode"), String )
            End Get
            Set(ByVal Value As String)
                Setter("CertificationCode", Value)
            End Set
        End Property
        Public Overridable Property RequirementId() As Integer Implements IUserDefinedCertificationCustomerProgress.RequirementId
            Get
                Return CType( Getter("RequirementId"), Integer )
            End Get
            Set(ByVal Value As Integer)
                Setter("RequirementId", Value)
            End Set
        End Property
        Public Overridable Property RqrdCourseCount() As Integer Implements IUserDefinedCertificationCustomerProgress.RqrdCourseCount
            Get
                Return CType( Getter("RqrdCourseCount"), Integer )
            End Get
            Set(ByVal Value As Integer)
                Setter("RqrdCourseCount", Value)
            End Set
        End Property
        Public Overridable Property BeginDate() As Date Implements IUserDefinedCertificationCustomerProgress.BeginDate
            Get
                ' If Getter returns Nothing, the conversion yields Date.MinValue, so callers
                ' testing for an unset date must compare against that value rather than Nothing.
                Return CType( Getter("BeginDate"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("BeginDate", Value)
            End Set
        End Property
        Public Overridable Property EndDate() As Date Implements IUserDefinedCertificationCustomerProgress.EndDate
            Get
                Return CType( Getter("EndDate"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("EndDate", Value)
            End Set
        End Property
        Public Overridable Property CourseCount() As Integer Implements IUserDefinedCertificationCustomerProgress.CourseCount
            Get
                Return CType( Getter("CourseCount"), Integer )
            End Get
            Set(ByVal Value As Integer)
                Setter("CourseCount", Value)
            End Set
        End Property
        Public Overridable Property RqmtComplete() As Boolean Implements IUserDefinedCertificationCustomerProgress.RqmtComplete
            Get
                ' CType of Nothing to Boolean is False, so an unset flag reads as not complete.
                Return CType( Getter("RqmtComplete"), Boolean )
            End Get
            Set(ByVal Value As Boolean)
                Setter("RqmtComplete", Value)
            End Set
        End Property
        Public Overridable Property RemainingCourseCount() As Integer Implements IUserDefinedCertificationCustomerProgress.RemainingCourseCount
            Get
                ' Stored like every other value; nothing in this class computes it from
                ' RqrdCourseCount and CourseCount, so it keeps whatever was last set even when
                ' those counts change.
                Return CType( Getter("RemainingCourseCount"), Integer )
            End Get
            Set(ByVal Value As Integer)
                Setter("RemainingCourseCount", Value)
            End Set
        End Property
        Public Overridable Property AddedBy() As String Implements IUserDefinedCertificationCustomerProgress.AddedBy
            Get
                Return CType( Getter("AddedBy"), String )
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        Public Overridable Property AddedOn() As Date Implements IUserDefinedCertificationCustomerProgress.AddedOn
            Get
                Return CType( Getter("AddedOn"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCertificationCustomerProgress.ChangedBy
            Get
                Return CType( Getter("ChangedBy"), String )
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedCertificationCustomerProgress.ChangedOn
            Get
                Return CType( Getter("ChangedOn"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCertificationCustomerProgress.ConcurrencyId
            Get
                ' Read and written like the other values; this class never increments or checks
                ' it.
                Return CType( Getter("ConcurrencyId"), Long )
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New( ByVal Container As IBusinessObjectCollection )
            ' Passes Nothing as the row, so the object joins Container without a DataRow; the next
            ' constructor is the one that supplies a row.
            MyBase.New( Container, Nothing )
        End Sub

        Public Sub New( ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow )
            MyBase.New( Container, Row )
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the object from a schema alone, with no container.
            MyBase.New(Schema)
        End Sub

#End Region

#Region " Serialization "

        ' This constructor is required by the .NET Framework in order to Deserialize an object
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Both arguments are forwarded unchanged; the class has no fields of its own to read
            ' back from info.
            MyBase.New(info, context)
        End Sub

#End Region

    End Class

#End Region

End Namespace
