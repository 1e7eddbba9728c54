' Serves one change record as a serializable business object whose values live in the inherited
' field store rather than in fields of its own. Every property reads through the base Getter and
' writes through the base Setter under a text key, then converts the stored Object to its declared
' type. The two code-valued fields also get string wrappers that turn the stored code object to
' and from its code text. The read-only collection properties hand out the child collections held
' under their own keys, so callers change their contents but cannot replace them.
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.Shared

#Region "Namespace"
Namespace UserDefinedInfo
#End Region

#Region "Business Object"
''' -----------------------------------------------------------------------------
''' 
''' This class extends the BusinessObject and defines properties and
''' collections for the CmChangeFunction business object.
'''
''' -----------------------------------------------------------------------------
<Serializable()> Public Class UserDefinedCmChangeFunction
Inherits BusinessObject
Implements IUserDefinedCmChangeFunction

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Builds an object that belongs to a container but has no data row yet, by passing Nothing as
    ''' the row to the base.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Binds the new object both to its owning collection and to an existing DataRow, leaving all
    ''' row handling to the base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Has the signature the .NET runtime calls when deserializing a type with custom
    ''' serialization, and forwards both arguments to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Accessor Methods"

    ''' <summary>
    ''' Converts with CLng, so a stored Nothing reads back as 0, while a DBNull or non-numeric value
    ''' makes the conversion throw.
    ''' </summary>
    Public Overridable Property ChangeId() As Long Implements IUserDefinedCmChangeFunction.ChangeId
        Get
            Return CLng(Getter("ChangeId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ChangeId", Value)
        End Set
    End Property

    Public Overridable Property ChangeName() As String Implements IUserDefinedCmChangeFunction.ChangeName
        Get
            ' CStr passes Nothing through unchanged, so an unset name comes back as Nothing rather
            ' than an empty string.
            Return CStr(Getter("ChangeName"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangeName", Value)
        End Set
    End Property

    Public Overridable Property ChangeDescription() As String Implements IUserDefinedCmChangeFunction.ChangeDescription
        Get
            Return CStr(Getter("ChangeDescription"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangeDescription", Value)
        End Set
    End Property

    Public Overridable Property ChangeType() As ICode Implements IUserDefinedCmChangeFunction.ChangeType
        Get
            ' CType performs a reference cast here, so a stored value that is not an ICode throws
            ' InvalidCastException, while Nothing stays Nothing.
            Return CType(Getter("ChangeType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("ChangeType", Value)
        End Set
    End Property
    Public Overridable Property ChangeTypeString() As String Implements IUserDefinedCmChangeFunction.ChangeTypeString
        Get
            ' Reads the raw field again instead of calling ChangeType, so an override of
            ' ChangeType does not change what this getter returns.
            Dim _value As ICode = CType(Getter("ChangeType"), ICode)
            If _value Is Nothing Then
                ' A missing code reads as String.Empty, so callers can compare the result without
                ' a null check.
                Return String.Empty
            Else
                Return _value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Looks up the new code text through the List of the code object that is currently
            ' stored, so ChangeType must already hold a code object before this setter runs. The
            ' result is stored through the ChangeType property, which means an override of that
            ' setter also takes effect.
            ChangeType = ChangeType.List(Value).ToCodeObject()
        End Set
    End Property

    Public Overridable Property Originator() As String Implements IUserDefinedCmChangeFunction.Originator
        Get
            Return CStr(Getter("Originator"))
        End Get
        Set(ByVal Value As String)
            Setter("Originator", Value)
        End Set
    End Property

    Public Overridable Property PrimaryDev() As String Implements IUserDefinedCmChangeFunction.PrimaryDev
        Get
            Return CStr(Getter("PrimaryDev"))
        End Get
        Set(ByVal Value As String)
            Setter("PrimaryDev", Value)
        End Set
    End Property

    ''' <summary>
    ''' CDate turns a stored Nothing into Date.MinValue, so an unset request date cannot be told
    ''' apart from that value by reading this property alone.
    ''' </summary>
    Public Overridable Property RequestDate() As Date Implements IUserDefinedCmChangeFunction.RequestDate
        Get
            Return CDate(Getter("RequestDate"))
        End Get
        Set(ByVal Value As Date)
            Setter("RequestDate", Value)
        End Set
    End Property

    Public Overridable Property LiveDate() As Date Implements IUserDefinedCmChangeFunction.LiveDate
        Get
            Return CDate(Getter("LiveDate"))
        End Get
        Set(ByVal Value As Date)
            Setter("LiveDate", Value)
        End Set
    End Property

    Public Overridable Property ApprovedBy() As String Implements IUserDefinedCmChangeFunction.ApprovedBy
        Get
            Return CStr(Getter("ApprovedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ApprovedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedCmChangeFunction.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same conversion as the other date fields: Nothing reads as Date.MinValue, and a non-date
    ''' value throws.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedCmChangeFunction.AddedOn
        Get
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedCmChangeFunction.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCmChangeFunction.ChangedOn
        Get
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored and converted exactly like ChangeId: CLng maps Nothing to 0 and throws on a
    ''' non-numeric value.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCmChangeFunction.ConcurrencyId
        Get
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

    Public Overridable Property ChangeStatus() As ICode Implements IUserDefinedCmChangeFunction.ChangeStatus
        Get
            ' Same cast rule as ChangeType: only an ICode or Nothing can be read back without an
            ' exception.
            Return CType(Getter("ChangeStatus"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("ChangeStatus", Value)
        End Set
    End Property
    Public Overridable Property ChangeStatusString() As String Implements IUserDefinedCmChangeFunction.ChangeStatusString
        Get
            ' Mirrors ChangeTypeString: it reads the raw ChangeStatus field and returns
            ' String.Empty when no code is stored.
            Dim _value As ICode = CType(Getter("ChangeStatus"), ICode)
            If _value Is Nothing Then
                Return String.Empty
            Else
                Return _value.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Like ChangeTypeString, it resolves the text through the List of the code object
            ' already stored and assigns through the ChangeStatus property, so a status code must
            ' be present first.
            ChangeStatus = ChangeStatus.List(Value).ToCodeObject()
        End Set
    End Property

    Public Overridable Property ProdFlag() As Boolean Implements IUserDefinedCmChangeFunction.ProdFlag
        Get
            ' CBool turns a stored Nothing into False, so an unset flag reads as cleared.
            Return CBool(Getter("ProdFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("ProdFlag", Value)
        End Set
    End Property

    Public Overridable Property TestFlag() As Boolean Implements IUserDefinedCmChangeFunction.TestFlag
        Get
            Return CBool(Getter("TestFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("TestFlag", Value)
        End Set
    End Property

    Public Overridable Property DevFlag() As Boolean Implements IUserDefinedCmChangeFunction.DevFlag
        Get
            Return CBool(Getter("DevFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("DevFlag", Value)
        End Set
    End Property

    Public Overridable Property OriginalGapNumber() As Integer Implements IUserDefinedCmChangeFunction.OriginalGapNumber
        Get
            ' CInt maps Nothing to 0, and a stored value outside the Integer range makes the
            ' conversion overflow.
            Return CInt(Getter("OriginalGapNumber"))
        End Get
        Set(ByVal Value As Integer)
            Setter("OriginalGapNumber", Value)
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Nothing-to-False rule as the other Boolean flags.
    ''' </summary>
    Public Overridable Property TouchOnUpdateFlag() As Boolean Implements IUserDefinedCmChangeFunction.TouchOnUpdateFlag
        Get
            Return CBool(Getter("TouchOnUpdateFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("TouchOnUpdateFlag", Value)
        End Set
    End Property

#End Region

#Region "Collection Accessor Methods"

    ''' <summary>
    ''' Bindable(True) marks the collection for data binding. Because the property has no setter,
    ''' callers add or remove items in the returned collection instead of assigning a new one.
    ''' </summary>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedChangeNotes() As IUserDefinedChangeNotes
        Get
            Return CType(Getter("UserDefinedChangeNotes"), IUserDefinedChangeNotes)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCmChangeIssues() As IUserDefinedCmChangeIssues
        Get
            ' The child collection is fetched from the same keyed store as the scalar fields, and
            ' the CType cast throws if the stored value has another type.
            Return CType(Getter("UserDefinedCmChangeIssues"), IUserDefinedCmChangeIssues)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCmChangeUpdates() As IUserDefinedCmChangeUpdates
        Get
            Return CType(Getter("UserDefinedCmChangeUpdates"), IUserDefinedCmChangeUpdates)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCmComponents() As IUserDefinedCmComponents
        Get
            ' Uses the same pattern as the other collection accessors: a cast of whatever the base
            ' stores under the property's name.
            Return CType(Getter("UserDefinedCmComponents"), IUserDefinedCmComponents)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCmStakeholders() As IUserDefinedCmStakeholders
        Get
            Return CType(Getter("UserDefinedCmStakeholders"), IUserDefinedCmStakeholders)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewCmAttacheddoces() As IUserDefinedObnoraViewCmAttacheddoces
        Get
            ' The key string matches the property name exactly, so renaming either the key or the
            ' property without the other would break the lookup in the base.
            Return CType(Getter("UserDefinedObnoraViewCmAttacheddoces"), IUserDefinedObnoraViewCmAttacheddoces)
        End Get
    End Property

    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedObnoraViewCmSearchscreens() As IUserDefinedObnoraViewCmSearchscreens
        Get
            ' This is the last collection accessor. Like the others, it returns Nothing when the
            ' base holds nothing under this key.
            Return CType(Getter("UserDefinedObnoraViewCmSearchscreens"), IUserDefinedObnoraViewCmSearchscreens)
        End Get
    End Property

#End Region

End Class
#End Region

#Region "Namespace"
End Namespace
#End Region
