' Exposes one employee change record as typed properties over values kept by the BusinessObject
' base class: a Get passes a field name to Getter and converts the result with CStr, CInt, CLng,
' CDate, CBool or CType, and a Set hands the value to Setter under the same name. Every
' constructor only forwards its arguments to the base. The object can be built empty, attached to
' a collection with or without a DataRow, built from a schema, or rebuilt from serialized data.
' ChangeType and State hold code objects and each has a string companion that reads the code text
' and writes by looking up a code object. Every property is Overridable and implements the
' matching interface member.
Imports System
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated


Namespace UserDefinedInfo
    ''' <summary>
    ''' Serializable marks the type for runtime serialization. The class declares no fields of its
    ''' own, so what gets stored is whatever the BusinessObject base holds.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedCustomerUpdateEmpChange
        Inherits BusinessObject
        Implements IUserDefinedCustomerUpdateEmpChange

        ''' <summary>
        ''' Builds an unattached object and leaves all setup to the base.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Attaches the object to a collection with no backing row by forwarding Nothing as the
        ''' row, so the base decides how fields start out.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the object to a collection and to an existing DataRow. How that row backs Getter
        ''' and Setter is decided by the base.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Creates the object from a schema alone, with no container or row.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' This is the signature the runtime's serialization calls to rebuild an object from
        ''' SerializationInfo. Restoring the state is left to the base constructor.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' The string literal, not the property name, selects the field in Getter and Setter. The
        ''' two can be renamed independently, but the literal must stay as the base expects.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdateEmpChange.MasterCustomerId
            Get
                ' CStr returns Nothing when Getter returns Nothing, so callers may get Nothing
                ' instead of an empty string.
                Return CStr(Getter("MasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdateEmpChange.SubcustomerId
            Get
                ' CInt turns a Nothing from Getter into 0, so an unset id reads as 0 and does not
                ' fail. A stored whole number outside Integer range, such as 3000000000, makes
                ' CInt throw OverflowException.
                Return CInt(Getter("SubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdateEmpChange.ChangeId
            Get
                ' CLng also maps Nothing to 0. It rounds a fractional value to the nearest whole
                ' number, and halves go to the even neighbour, so 2.5 gives 2 and 3.5 gives 4.
                Return CLng(Getter("ChangeId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ChangeId", Value)
            End Set
        End Property

        Public Overridable Property EmpChangeId() As Long Implements IUserDefinedCustomerUpdateEmpChange.EmpChangeId
            Get
                ' EmpChangeId and ChangeId are separate Long fields, and nothing here links them
                ' or checks one against the other.
                Return CLng(Getter("EmpChangeId"))
            End Get
            Set(ByVal Value As Long)
                Setter("EmpChangeId", Value)
            End Set
        End Property

        Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdateEmpChange.LabelName
            Get
                Return CStr(Getter("LabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("LabelName", Value)
            End Set
        End Property

        ''' <summary>
        ''' ChangeType holds a code object rather than text. CType only casts, so a stored value of
        ''' another type raises InvalidCastException, while Nothing passes through as Nothing.
        ''' </summary>
        Public Overridable Property ChangeType() As ICode Implements IUserDefinedCustomerUpdateEmpChange.ChangeType
            Get
                Return CType(Getter("ChangeType"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("ChangeType", Value)
            End Set
        End Property

        Public Overridable Property ChangeTypeString() As String Implements IUserDefinedCustomerUpdateEmpChange.ChangeTypeString
            Get
                ' Reads the raw field instead of calling the ChangeType property, so an override
                ' of ChangeType does not change what this getter sees.
                Dim o As ICode = CType(Getter("ChangeType"), ICode)
                ' An unset code reads as String.Empty here, unlike the CStr-based properties,
                ' which return Nothing.
                If o Is Nothing Then
                    Return String.Empty
                End If
                Return o.Code
            End Get
            Set(ByVal value As String)
                ' First reads the current ChangeType and calls List on it with the given text. It
                ' then stores the result of ToCodeObject through the ChangeType property, so
                ' unlike the getter it goes through any override. ChangeType must therefore
                ' already hold an object before this setter is used.
                ChangeType = ChangeType.List(value).ToCodeObject
            End Set
        End Property

        Public Overridable Property EffectiveDate() As Date Implements IUserDefinedCustomerUpdateEmpChange.EffectiveDate
            Get
                ' CDate turns Nothing into the default Date, midnight on 1 January of year 1. This
                ' property cannot tell an unset date apart from that value.
                Return CDate(Getter("EffectiveDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("EffectiveDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' IndMasterCustomerId, IndSubcustomerId and IndLabelName form a second trio of id, sub-id
        ''' and label beside MasterCustomerId, SubcustomerId and LabelName. They are stored as
        ''' independent fields with no consistency check in this class.
        ''' </summary>
        Public Overridable Property IndMasterCustomerId() As String Implements IUserDefinedCustomerUpdateEmpChange.IndMasterCustomerId
            Get
                Return CStr(Getter("IndMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("IndMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property IndSubcustomerId() As Integer Implements IUserDefinedCustomerUpdateEmpChange.IndSubcustomerId
            Get
                Return CInt(Getter("IndSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("IndSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property IndLabelName() As String Implements IUserDefinedCustomerUpdateEmpChange.IndLabelName
            Get
                Return CStr(Getter("IndLabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("IndLabelName", Value)
            End Set
        End Property

        ''' <summary>
        ''' FirstName through MailStop are plain text fields, read with CStr and written unchanged.
        ''' This class does no trimming and checks no length or format.
        ''' </summary>
        Public Overridable Property FirstName() As String Implements IUserDefinedCustomerUpdateEmpChange.FirstName
            Get
                Return CStr(Getter("FirstName"))
            End Get
            Set(ByVal Value As String)
                Setter("FirstName", Value)
            End Set
        End Property

        Public Overridable Property LastName() As String Implements IUserDefinedCustomerUpdateEmpChange.LastName
            Get
                Return CStr(Getter("LastName"))
            End Get
            Set(ByVal Value As String)
                Setter("LastName", Value)
            End Set
        End Property

        Public Overridable Property Title() As String Implements IUserDefinedCustomerUpdateEmpChange.Title
            Get
                Return CStr(Getter("Title"))
            End Get
            Set(ByVal Value As String)
                Setter("Title", Value)
            End Set
        End Property

        Public Overridable Property Phone() As String Implements IUserDefinedCustomerUpdateEmpChange.Phone
            Get
                Return CStr(Getter("Phone"))
            End Get
            Set(ByVal Value As String)
                Setter("Phone", Value)
            End Set
        End Property

        Public Overridable Property Email() As String Implements IUserDefinedCustomerUpdateEmpChange.Email
            Get
                Return CStr(Getter("Email"))
            End Get
            Set(ByVal Value As String)
                Setter("Email", Value)
            End Set
        End Property

        Public Overridable Property Address1() As String Implements IUserDefinedCustomerUpdateEmpChange.Address1
            Get
                Return CStr(Getter("Address1"))
            End Get
            Set(ByVal Value As String)
                Setter("Address1", Value)
            End Set
        End Property

        Public Overridable Property Address2() As String Implements IUserDefinedCustomerUpdateEmpChange.Address2
            Get
                Return CStr(Getter("Address2"))
            End Get
            Set(ByVal Value As String)
                Setter("Address2", Value)
            End Set
        End Property

        Public Overridable Property City() As String Implements IUserDefinedCustomerUpdateEmpChange.City
            Get
                Return CStr(Getter("City"))
            End Get
            Set(ByVal Value As String)
                Setter("City", Value)
            End Set
        End Property

        ''' <summary>
        ''' State follows the same pattern as ChangeType: it is a code object cast with CType and
        ''' paired with StateString for its text form.
        ''' </summary>
        Public Overridable Property State() As ICode Implements IUserDefinedCustomerUpdateEmpChange.State
            Get
                Return CType(Getter("State"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("State", Value)
            End Set
        End Property

        Public Overridable Property StateString() As String Implements IUserDefinedCustomerUpdateEmpChange.StateString
            Get
                ' Like ChangeTypeString, this reads the raw State field, so an override of State
                ' is bypassed. It yields String.Empty when no code is set.
                Dim o As ICode = CType(Getter("State"), ICode)
                If o Is Nothing Then
                    Return String.Empty
                End If
                Return o.Code
            End Get
            Set(ByVal value As String)
                ' Resolves the text through List on the current State object and assigns the
                ' result through the State property. As with ChangeTypeString, State must already
                ' hold an object.
                State = State.List(value).ToCodeObject
            End Set
        End Property

        Public Overridable Property Zip() As String Implements IUserDefinedCustomerUpdateEmpChange.Zip
            Get
                Return CStr(Getter("Zip"))
            End Get
            Set(ByVal Value As String)
                Setter("Zip", Value)
            End Set
        End Property

        Public Overridable Property MailStop() As String Implements IUserDefinedCustomerUpdateEmpChange.MailStop
            Get
                Return CStr(Getter("MailStop"))
            End Get
            Set(ByVal Value As String)
                Setter("MailStop", Value)
            End Set
        End Property

        Public Overridable Property LinkAddressFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.LinkAddressFlag
            Get
                ' CBool maps Nothing to False and any nonzero number to True, so 1 and -1 both
                ' read as True. A string must parse as True, False or a number, otherwise CBool
                ' throws InvalidCastException.
                Return CBool(Getter("LinkAddressFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("LinkAddressFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' LinkAddressId and LinkAddressFormatted are separate from LinkAddressFlag. Setting the
        ''' flag does not fill or clear them here.
        ''' </summary>
        Public Overridable Property LinkAddressId() As Long Implements IUserDefinedCustomerUpdateEmpChange.LinkAddressId
            Get
                Return CLng(Getter("LinkAddressId"))
            End Get
            Set(ByVal Value As Long)
                Setter("LinkAddressId", Value)
            End Set
        End Property

        Public Overridable Property LinkAddressFormatted() As String Implements IUserDefinedCustomerUpdateEmpChange.LinkAddressFormatted
            Get
                Return CStr(Getter("LinkAddressFormatted"))
            End Get
            Set(ByVal Value As String)
                Setter("LinkAddressFormatted", Value)
            End Set
        End Property

        ''' <summary>
        ''' ServicesFlag through ResponsibleTrainingFlag are independent Boolean fields. This class
        ''' enforces no combination among them, and nothing here stops several records from having
        ''' PrimaryFlag set.
        ''' </summary>
        Public Overridable Property ServicesFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.ServicesFlag
            Get
                Return CBool(Getter("ServicesFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("ServicesFlag", Value)
            End Set
        End Property

        Public Overridable Property SurveyFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.SurveyFlag
            Get
                Return CBool(Getter("SurveyFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("SurveyFlag", Value)
            End Set
        End Property

        Public Overridable Property WebFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.WebFlag
            Get
                Return CBool(Getter("WebFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("WebFlag", Value)
            End Set
        End Property

        Public Overridable Property WeeklyEmailFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.WeeklyEmailFlag
            Get
                Return CBool(Getter("WeeklyEmailFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("WeeklyEmailFlag", Value)
            End Set
        End Property

        Public Overridable Property TransferAllFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.TransferAllFlag
            Get
                Return CBool(Getter("TransferAllFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("TransferAllFlag", Value)
            End Set
        End Property

        Public Overridable Property PrimaryFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.PrimaryFlag
            Get
                Return CBool(Getter("PrimaryFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("PrimaryFlag", Value)
            End Set
        End Property

        Public Overridable Property CensusFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.CensusFlag
            Get
                Return CBool(Getter("CensusFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("CensusFlag", Value)
            End Set
        End Property

        Public Overridable Property MemberBillFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.MemberBillFlag
            Get
                Return CBool(Getter("MemberBillFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("MemberBillFlag", Value)
            End Set
        End Property

        Public Overridable Property SurveyQuestFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.SurveyQuestFlag
            Get
                Return CBool(Getter("SurveyQuestFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("SurveyQuestFlag", Value)
            End Set
        End Property

        Public Overridable Property CeoFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.CeoFlag
            Get
                Return CBool(Getter("CeoFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("CeoFlag", Value)
            End Set
        End Property

        Public Overridable Property CfoFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.CfoFlag
            Get
                Return CBool(Getter("CfoFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("CfoFlag", Value)
            End Set
        End Property

        Public Overridable Property ResponsibleHrFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.ResponsibleHrFlag
            Get
                Return CBool(Getter("ResponsibleHrFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("ResponsibleHrFlag", Value)
            End Set
        End Property

        Public Overridable Property ResponsibleTrainingFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.ResponsibleTrainingFlag
            Get
                Return CBool(Getter("ResponsibleTrainingFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("ResponsibleTrainingFlag", Value)
            End Set
        End Property

        ''' <summary>
        ''' OtherRoles is free text beside the role flags above and is not derived from them.
        ''' </summary>
        Public Overridable Property OtherRoles() As String Implements IUserDefinedCustomerUpdateEmpChange.OtherRoles
            Get
                Return CStr(Getter("OtherRoles"))
            End Get
            Set(ByVal Value As String)
                Setter("OtherRoles", Value)
            End Set
        End Property

        Public Overridable Property Notes() As String Implements IUserDefinedCustomerUpdateEmpChange.Notes
            Get
                Return CStr(Getter("Notes"))
            End Get
            Set(ByVal Value As String)
                Setter("Notes", Value)
            End Set
        End Property

        ''' <summary>
        ''' ReplaceCurrentFlag and the Prior fields that follow are stored independently. No setter
        ''' here reads or changes another field, so the caller must keep dependent values in step.
        ''' </summary>
        Public Overridable Property ReplaceCurrentFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.ReplaceCurrentFlag
            Get
                Return CBool(Getter("ReplaceCurrentFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("ReplaceCurrentFlag", Value)
            End Set
        End Property

        Public Overridable Property PriorEmpMasterCustomerId() As String Implements IUserDefinedCustomerUpdateEmpChange.PriorEmpMasterCustomerId
            Get
                Return CStr(Getter("PriorEmpMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("PriorEmpMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property PriorEmpSubcustomerId() As Integer Implements IUserDefinedCustomerUpdateEmpChange.PriorEmpSubcustomerId
            Get
                Return CInt(Getter("PriorEmpSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("PriorEmpSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property PriorEmpName() As String Implements IUserDefinedCustomerUpdateEmpChange.PriorEmpName
            Get
                Return CStr(Getter("PriorEmpName"))
            End Get
            Set(ByVal Value As String)
                Setter("PriorEmpName", Value)
            End Set
        End Property

        Public Overridable Property EndPriorFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.EndPriorFlag
            Get
                Return CBool(Getter("EndPriorFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("EndPriorFlag", Value)
            End Set
        End Property

        Public Overridable Property PriorEndDate() As Date Implements IUserDefinedCustomerUpdateEmpChange.PriorEndDate
            Get
                ' An unset PriorEndDate reads as the default Date that CDate gives for Nothing, so
                ' the date alone does not show whether one was supplied.
                Return CDate(Getter("PriorEndDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("PriorEndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' PriorServicesFlag, PriorSurveyFlag and PriorWebFlag mirror ServicesFlag, SurveyFlag and
        ''' WebFlag but are separate fields. Changing one set leaves the other untouched.
        ''' </summary>
        Public Overridable Property PriorServicesFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.PriorServicesFlag
            Get
                Return CBool(Getter("PriorServicesFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("PriorServicesFlag", Value)
            End Set
        End Property

        Public Overridable Property PriorSurveyFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.PriorSurveyFlag
            Get
                Return CBool(Getter("PriorSurveyFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("PriorSurveyFlag", Value)
            End Set
        End Property

        Public Overridable Property PriorWebFlag() As Boolean Implements IUserDefinedCustomerUpdateEmpChange.PriorWebFlag
            Get
                Return CBool(Getter("PriorWebFlag"))
            End Get
            Set(ByVal Value As Boolean)
                Setter("PriorWebFlag", Value)
            End Set
        End Property

        Public Overridable Property PriorOther() As String Implements IUserDefinedCustomerUpdateEmpChange.PriorOther
            Get
                Return CStr(Getter("PriorOther"))
            End Get
            Set(ByVal Value As String)
                Setter("PriorOther", Value)
            End Set
        End Property

        ''' <summary>
        ''' AddedBy, AddedOn, ChangedBy and ChangedOn have public setters, and this class does not
        ''' stamp them. Whatever fills them writes through Setter like any other field.
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdateEmpChange.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerUpdateEmpChange.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdateEmpChange.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerUpdateEmpChange.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' ConcurrencyId is read with CLng and written through Setter like any other Long. This
        ''' class neither compares it nor increments it.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdateEmpChange.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

    End Class

End Namespace
