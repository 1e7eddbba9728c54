' Presents one record of string, integer, long, date and boolean fields as typed, overridable
' properties that satisfy IUserDefinedCustomerUpdateEmpRemove. Every property stores nothing
' itself: each getter calls the inherited Getter and each setter calls the inherited Setter,
' passing a string key identical to the property's own name. The inherited BusinessObject
' therefore owns all state, and the constructors decide how that state is first attached. Option
' Strict On below forces each getter to convert the Object returned by Getter with an explicit
' CType.
Option Strict On
Option Explicit On

Imports System
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
<Serializable()> _
Partial Public Class UserDefinedCustomerUpdateEmpRemove
    Inherits BusinessObject
    Implements IUserDefinedCustomerUpdateEmpRemove


#Region " Constructors "
    ''' <summary>
    ''' Declares no MyBase call, so Visual Basic implicitly runs the parameterless BusinessObject
    ''' constructor and no container, row or schema is supplied here.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This Constructor used in custom code to initialize a new instance that is NOT already contained in a parent collection.
    ''' </summary>
    ''' <param name="Container">The object that contains this object.  Usually an IBusinessObjectCollection.</param>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Passes Nothing as the row, unlike the two-argument overload below, so the base class
        ' receives only the container when the object is created from custom code.
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' This constructor used by framework to initialize the object and set the internal DataRow
    ''' </summary>
    ''' <param name="Container">The object that contains this object.  Usually an IBusinessObjectCollection.</param>
    ''' <param name="Row">The internal DataRow object that contains the business object values.</param>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        ' Hands both the container and an existing DataRow to the base class, which then backs
        ' every property Getter and Setter call in this class.
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the instance from a schema alone, with no container or row passed through this
    ''' overload.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' This constructor is used to Deserialize values. 
    ''' </summary>
    ''' <param name="info">The SerializationInfo that holds the serialized object</param>
    ''' <param name="context">The StreamingContext that contains contextual information about the source or destination.</param>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' Formatters call this signature while rebuilding a serialized object, so removing it
        ' would break deserialization of this <Serializable()> type; all restoring is left to the
        ' base constructor.
        MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' The key string must stay equal to the name the base storage uses; renaming the property is
    ''' harmless, but editing the literal alone points both accessors at a different field.
    ''' </summary>
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdateEmpRemove.MasterCustomerId
        Get
            Return CType(Getter("MasterCustomerId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property

    ''' <summary>
    ''' CType of Nothing to Integer yields 0, so a Getter result of Nothing reads as 0. A value that
    ''' cannot be converted, such as DBNull, raises InvalidCastException instead.
    ''' </summary>
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdateEmpRemove.SubcustomerId
        Get
            Return CType(Getter("SubcustomerId"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned as Long; the same CType rule applies, so Nothing reads back as 0.
    ''' </summary>
    Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdateEmpRemove.ChangeId
        Get
            Return CType(Getter("ChangeId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ChangeId", Value)
        End Set
    End Property

    Public Overridable Property EmpRemoveId() As Long Implements IUserDefinedCustomerUpdateEmpRemove.EmpRemoveId
        Get
            Return CType(Getter("EmpRemoveId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("EmpRemoveId", Value)
        End Set
    End Property

    Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdateEmpRemove.LabelName
        Get
            Return CType(Getter("LabelName"), String)
        End Get
        Set(ByVal Value As String)
            Setter("LabelName", Value)
        End Set
    End Property

    ''' <summary>
    ''' Pairs with IndSubcustomerId and IndLabelName as a second set of identifier and label fields,
    ''' separate from MasterCustomerId, SubcustomerId and LabelName above.
    ''' </summary>
    Public Overridable Property IndMasterCustomerId() As String Implements IUserDefinedCustomerUpdateEmpRemove.IndMasterCustomerId
        Get
            Return CType(Getter("IndMasterCustomerId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("IndMasterCustomerId", Value)
        End Set
    End Property

    Public Overridable Property IndSubcustomerId() As Integer Implements IUserDefinedCustomerUpdateEmpRemove.IndSubcustomerId
        Get
            Return CType(Getter("IndSubcustomerId"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("IndSubcustomerId", Value)
        End Set
    End Property

    Public Overridable Property IndLabelName() As String Implements IUserDefinedCustomerUpdateEmpRemove.IndLabelName
        Get
            Return CType(Getter("IndLabelName"), String)
        End Get
        Set(ByVal Value As String)
            Setter("IndLabelName", Value)
        End Set
    End Property

    ''' <summary>
    ''' When Getter returns Nothing, CType to Date yields Date.MinValue rather than failing, so
    ''' callers cannot tell an unset date from that value.
    ''' </summary>
    Public Overridable Property EffectiveDate() As Date Implements IUserDefinedCustomerUpdateEmpRemove.EffectiveDate
        Get
            Return CType(Getter("EffectiveDate"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("EffectiveDate", Value)
        End Set
    End Property

    ''' <summary>
    ''' This and the other flag properties convert with CType to Boolean, so Nothing reads as False.
    ''' A numeric value converts as nonzero True, and a string such as "True" is parsed.
    ''' </summary>
    Public Overridable Property KeepEmploymentFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.KeepEmploymentFlag
        Get
            Return CType(Getter("KeepEmploymentFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("KeepEmploymentFlag", Value)
        End Set
    End Property

    Public Overridable Property RemoveAllFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.RemoveAllFlag
        Get
            Return CType(Getter("RemoveAllFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("RemoveAllFlag", Value)
        End Set
    End Property

    Public Overridable Property ServicesFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.ServicesFlag
        Get
            Return CType(Getter("ServicesFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("ServicesFlag", Value)
        End Set
    End Property

    Public Overridable Property SurveyFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.SurveyFlag
        Get
            Return CType(Getter("SurveyFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("SurveyFlag", Value)
        End Set
    End Property

    Public Overridable Property WebFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.WebFlag
        Get
            Return CType(Getter("WebFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("WebFlag", Value)
        End Set
    End Property

    Public Overridable Property WeeklyEmailFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpRemove.WeeklyEmailFlag
        Get
            Return CType(Getter("WeeklyEmailFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("WeeklyEmailFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' String properties pass Getter's result through CType unchanged; Nothing stays Nothing, so
    ''' callers must handle a null string.
    ''' </summary>
    Public Overridable Property RetainOther() As String Implements IUserDefinedCustomerUpdateEmpRemove.RetainOther
        Get
            Return CType(Getter("RetainOther"), String)
        End Get
        Set(ByVal Value As String)
            Setter("RetainOther", Value)
        End Set
    End Property

    Public Overridable Property Notes() As String Implements IUserDefinedCustomerUpdateEmpRemove.Notes
        Get
            Return CType(Getter("Notes"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Notes", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdateEmpRemove.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' AddedOn and ChangedOn follow the same Date conversion as EffectiveDate, including
    ''' Date.MinValue for Nothing.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerUpdateEmpRemove.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdateEmpRemove.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerUpdateEmpRemove.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as Long and stored under its own key like every other property; this class only reads
    ''' and writes it and does nothing else with the value.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdateEmpRemove.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property


End Class
End Namespace
