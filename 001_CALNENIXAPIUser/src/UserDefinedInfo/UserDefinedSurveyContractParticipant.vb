' Represents one participant record of a survey contract as a business object. Each typed property
' reads and writes a named field through the base class's Getter and Setter, and the getter
' converts the stored value to the declared type. The constructors only forward to BusinessObject,
' so the base decides where the data lives: a container with an optional DataRow, a bare schema,
' or serialized state. The address state is held as an ICode, and AddressStateString shows it as a
' plain code string by reading the same field as AddressState and writing back through that
' property.
Imports System.ComponentModel
Imports System.ComponentModel.Design 

Imports CALNENIX.API.Core
Imports CALNENIX.Data
Imports CALNENIX.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.Utility

Namespace UserDefinedInfo

    ''' <summary>
    ''' Serializable, together with the SerializationInfo/StreamingContext constructor below, lets
    ''' instances go through .NET runtime serialization; that constructor leaves restoring the state
    ''' to BusinessObject.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSurveyContractParticipant
        Inherits BusinessObject
        Implements IUserDefinedSurveyContractParticipant

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Attaches the object to an owning collection without a data row, passing Nothing where
        ''' the next overload passes its Row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            MyBase.New(Container, Nothing)

        End Sub

        ''' <summary>
        ''' Binds the object to an existing DataRow inside its container, so the properties read and
        ''' write that row's values through the base.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

            MyBase.New(Container, Row)

        End Sub

        ''' <summary>
        ''' Builds the object from a schema alone, with no owning collection.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub

        ''' <summary>
        ''' Rebuilds an instance from serialized state; every field is left to the base constructor.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Every property below follows one pattern: the getter fetches the field by its
        ''' property-name string and converts it with CStr, CInt, CLng, CDate or CType, and the
        ''' setter passes the value to Setter under the same string. Renaming a property without
        ''' renaming its string key breaks the link to the stored field.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSurveyContractParticipant.MasterCustomerId
            Get
                Return CStr(Getter("MasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' CInt turns a Nothing result into 0, so an unset SubcustomerId reads as 0 instead of
        ''' raising an error.
        ''' </summary>
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSurveyContractParticipant.SubcustomerId
            Get
                Return CInt(Getter("SubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property SurveyId() As Long Implements IUserDefinedSurveyContractParticipant.SurveyId
            Get
                Return CLng(Getter("SurveyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("SurveyId", Value)
            End Set
        End Property

        Public Overridable Property ParticipantId() As Long Implements IUserDefinedSurveyContractParticipant.ParticipantId
            Get
                Return CLng(Getter("ParticipantId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ParticipantId", Value)
            End Set
        End Property

        Public Overridable Property PartMasterCustomerId() As String Implements IUserDefinedSurveyContractParticipant.PartMasterCustomerId
            Get
                Return CStr(Getter("PartMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("PartMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property PartSubcustomerId() As Integer Implements IUserDefinedSurveyContractParticipant.PartSubcustomerId
            Get
                Return CInt(Getter("PartSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("PartSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property ContactName() As String Implements IUserDefinedSurveyContractParticipant.ContactName
            Get
                Return CStr(Getter("ContactName"))
            End Get
            Set(ByVal Value As String)
                Setter("ContactName", Value)
            End Set
        End Property

        Public Overridable Property CompanyName() As String Implements IUserDefinedSurveyContractParticipant.CompanyName
            Get
                Return CStr(Getter("CompanyName"))
            End Get
            Set(ByVal Value As String)
                Setter("CompanyName", Value)
            End Set
        End Property

        Public Overridable Property Address() As String Implements IUserDefinedSurveyContractParticipant.Address
            Get
                Return CStr(Getter("Address"))
            End Get
            Set(ByVal Value As String)
                Setter("Address", Value)
            End Set
        End Property

        Public Overridable Property Email() As String Implements IUserDefinedSurveyContractParticipant.Email
            Get
                Return CStr(Getter("Email"))
            End Get
            Set(ByVal Value As String)
                Setter("Email", Value)
            End Set
        End Property

        Public Overridable Property Phone() As String Implements IUserDefinedSurveyContractParticipant.Phone
            Get
                Return CStr(Getter("Phone"))
            End Get
            Set(ByVal Value As String)
                Setter("Phone", Value)
            End Set
        End Property

        ''' <summary>
        ''' CDate of Nothing yields the default Date value, so an unset ParticipationDate reads as
        ''' that default.
        ''' </summary>
        Public Overridable Property ParticipationDate() As Date Implements IUserDefinedSurveyContractParticipant.ParticipationDate
            Get
                Return CDate(Getter("ParticipationDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("ParticipationDate", Value)
            End Set
        End Property

        Public Overridable Property ArbitraryId() As String Implements IUserDefinedSurveyContractParticipant.ArbitraryId
            Get
                Return CStr(Getter("ArbitraryId"))
            End Get
            Set(ByVal Value As String)
                Setter("ArbitraryId", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyContractParticipant.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyContractParticipant.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyContractParticipant.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyContractParticipant.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyContractParticipant.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property AddressCity() As String Implements IUserDefinedSurveyContractParticipant.AddressCity
            Get
                Return CStr(Getter("AddressCity"))
            End Get
            Set(ByVal Value As String)
                Setter("AddressCity", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stores the state as a code object rather than text; the same "AddressState" field backs
        ''' AddressStateString below.
        ''' </summary>
        Public Overridable Property AddressState() As ICode Implements IUserDefinedSurveyContractParticipant.AddressState
            Get
                Return CType(Getter("AddressState"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("AddressState", Value)
            End Set
        End Property

        Public Overridable Property AddressStateString() As String Implements IUserDefinedSurveyContractParticipant.AddressStateString
            Get
                ' Reads the field directly rather than through the AddressState property, so an
                ' override of AddressState does not change what this getter returns.
                Dim stateCode As ICode = CType(Getter("AddressState"), ICode)
                ' With no state code stored, the string form is String.Empty instead of Nothing.
                If stateCode Is Nothing Then
                    Return String.Empty
                Else
                    Return stateCode.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' Looks Value up through List on the current AddressState object and stores the
                ' resulting code object through the AddressState property. A state code object
                ' must therefore already be present before a string can be assigned. With a state
                ' set, assigning a code string replaces it with the code object that List returns
                ' for that string.
                AddressState = AddressState.List(Value).ToCodeObject()
            End Set
        End Property

        Public Overridable Property AddressZip() As String Implements IUserDefinedSurveyContractParticipant.AddressZip
            Get
                Return CStr(Getter("AddressZip"))
            End Get
            Set(ByVal Value As String)
                Setter("AddressZip", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
