' Holds the fields of one address entry as a serializable business object, with every value kept
' in the base class's named storage through Getter and Setter rather than in fields of its own.
' Each property reads or writes the key spelled like the property and casts the stored object to
' its declared type on read. The three code-valued properties each have a string twin that shares
' the same storage key: it reads the code text and sets by looking text up in the current code's
' list. The constructors only forward to the base class, which handles any container, data row or
' schema.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' SerializableAttribute is not inherited, so a subclass that must be serialized needs its own
  ''' attribute.
  ''' </summary>
  <Serializable()>
  Public Class UserDefinedCustomerUpdateAddrAdd
    Inherits BusinessObject
    Implements IUserDefinedCustomerUpdateAddrAdd
#Region "Public Properties"
    ''' <summary>
    ''' The key literal must match the one used in the Get and Set blocks, because a mismatch would
    ''' make the property write to one slot and read from another.
    ''' </summary>
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdateAddrAdd.MasterCustomerId
      Get
        Return CType(Getter("MasterCustomerId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("MasterCustomerId", Value)
      End Set
    End Property
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdateAddrAdd.SubcustomerId
      Get
        ' If Getter returns Nothing, CType turns it into the type's default for value types, so an
        ' unset SubcustomerId reads as 0 and an unset Boolean flag reads as False.
        Return CType(Getter("SubcustomerId"), Integer)
      End Get
      Set(ByVal Value As Integer)
        Setter("SubcustomerId", Value)
      End Set
    End Property
    Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdateAddrAdd.ChangeId
      Get
        Return CType(Getter("ChangeId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ChangeId", Value)
      End Set
    End Property
    Public Overridable Property AddrAddId() As Long Implements IUserDefinedCustomerUpdateAddrAdd.AddrAddId
      Get
        Return CType(Getter("AddrAddId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("AddrAddId", Value)
      End Set
    End Property
    Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdateAddrAdd.LabelName
      Get
        Return CType(Getter("LabelName"), String)
      End Get
      Set(ByVal Value As String)
        Setter("LabelName", Value)
      End Set
    End Property
    Public Overridable Property ReplaceAddressFlag() As Boolean Implements IUserDefinedCustomerUpdateAddrAdd.ReplaceAddressFlag
      Get
        Return CType(Getter("ReplaceAddressFlag"), Boolean)
      End Get
      Set(ByVal Value As Boolean)
        Setter("ReplaceAddressFlag", Value)
      End Set
    End Property
    ''' <summary>
    ''' Stored as a whole ICode object under the same key that ReplaceAddressTypeCodeString reads,
    ''' so the two properties are always two views of one value.
    ''' </summary>
    Public Overridable Property ReplaceAddressTypeCode() As ICode Implements IUserDefinedCustomerUpdateAddrAdd.ReplaceAddressTypeCode
      Get
        Return CType(Getter("ReplaceAddressTypeCode"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("ReplaceAddressTypeCode", Value)
      End Set
    End Property
    Public Overridable Property ReplaceAddressTypeCodeString() As String Implements IUserDefinedCustomerUpdateAddrAdd.ReplaceAddressTypeCodeString
      Get
        ' Reads the storage directly instead of going through the ReplaceAddressTypeCode property,
        ' so a subclass override of that property does not change what this getter returns.
        Dim vCode As ICode = CType(Getter("ReplaceAddressTypeCode"), ICode)
        ' An unset code gives an empty string, not Nothing, so callers can compare or concatenate
        ' without a null check.
        If vCode Is Nothing Then
          Return String.Empty
        Else
          Return vCode.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' Unlike the getter, this goes through the overridable property both to read and to write.
        ' It relies on a code object already being present, because List is called on the current
        ' value. The value's text is looked up in that object's list, and ToCodeObject turns the
        ' match into the ICode that gets stored.
        Me.ReplaceAddressTypeCode = Me.ReplaceAddressTypeCode.List(Value).ToCodeObject
      End Set
    End Property
    Public Overridable Property ReplaceCustomerAddressId() As Long Implements IUserDefinedCustomerUpdateAddrAdd.ReplaceCustomerAddressId
      Get
        Return CType(Getter("ReplaceCustomerAddressId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ReplaceCustomerAddressId", Value)
      End Set
    End Property
    Public Overridable Property ReplaceFormattedAddress() As String Implements IUserDefinedCustomerUpdateAddrAdd.ReplaceFormattedAddress
      Get
        Return CType(Getter("ReplaceFormattedAddress"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ReplaceFormattedAddress", Value)
      End Set
    End Property
    Public Overridable Property AddressTypeCode() As ICode Implements IUserDefinedCustomerUpdateAddrAdd.AddressTypeCode
      Get
        Return CType(Getter("AddressTypeCode"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("AddressTypeCode", Value)
      End Set
    End Property
    Public Overridable Property AddressTypeCodeString() As String Implements IUserDefinedCustomerUpdateAddrAdd.AddressTypeCodeString
      Get
        ' This uses the same pattern as ReplaceAddressTypeCodeString. A stored code whose Code is
        ' "X" reads back as "X", and a missing code reads back as an empty string.
        Dim vCode As ICode = CType(Getter("AddressTypeCode"), ICode)
        If vCode Is Nothing Then
          Return String.Empty
        Else
          Return vCode.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' Setting this requires a non-Nothing AddressTypeCode, because the lookup list comes from
        ' the code object that is already stored.
        Me.AddressTypeCode = Me.AddressTypeCode.List(Value).ToCodeObject
      End Set
    End Property
    Public Overridable Property Attention() As String Implements IUserDefinedCustomerUpdateAddrAdd.Attention
      Get
        Return CType(Getter("Attention"), String)
      End Get
      Set(ByVal Value As String)
        Setter("Attention", Value)
      End Set
    End Property
    Public Overridable Property Address1() As String Implements IUserDefinedCustomerUpdateAddrAdd.Address1
      Get
        Return CType(Getter("Address1"), String)
      End Get
      Set(ByVal Value As String)
        Setter("Address1", Value)
      End Set
    End Property
    Public Overridable Property Address2() As String Implements IUserDefinedCustomerUpdateAddrAdd.Address2
      Get
        Return CType(Getter("Address2"), String)
      End Get
      Set(ByVal Value As String)
        Setter("Address2", Value)
      End Set
    End Property
    Public Overridable Property City() As String Implements IUserDefinedCustomerUpdateAddrAdd.City
      Get
        Return CType(Getter("City"), String)
      End Get
      Set(ByVal Value As String)
        Setter("City", Value)
      End Set
    End Property
    Public Overridable Property State() As ICode Implements IUserDefinedCustomerUpdateAddrAdd.State
      Get
        Return CType(Getter("State"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("State", Value)
      End Set
    End Property
    Public Overridable Property StateString() As String Implements IUserDefinedCustomerUpdateAddrAdd.StateString
      Get
        ' This reads the "State" key directly, so it matches the State property only while State
        ' is not overridden.
        Dim vCode As ICode = CType(Getter("State"), ICode)
        If vCode Is Nothing Then
          Return String.Empty
        Else
          Return vCode.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' As with the other code setters, the text is resolved through the list of the State code
        ' already present, so State must be set before StateString is assigned.
        Me.State = Me.State.List(Value).ToCodeObject
      End Set
    End Property
    Public Overridable Property Zip() As String Implements IUserDefinedCustomerUpdateAddrAdd.Zip
      Get
        Return CType(Getter("Zip"), String)
      End Get
      Set(ByVal Value As String)
        Setter("Zip", Value)
      End Set
    End Property
    Public Overridable Property BillingFlag() As Boolean Implements IUserDefinedCustomerUpdateAddrAdd.BillingFlag
      Get
        Return CType(Getter("BillingFlag"), Boolean)
      End Get
      Set(ByVal Value As Boolean)
        Setter("BillingFlag", Value)
      End Set
    End Property
    Public Overridable Property PhysicalFlag() As Boolean Implements IUserDefinedCustomerUpdateAddrAdd.PhysicalFlag
      Get
        Return CType(Getter("PhysicalFlag"), Boolean)
      End Get
      Set(ByVal Value As Boolean)
        Setter("PhysicalFlag", Value)
      End Set
    End Property
    Public Overridable Property PrimaryFlag() As Boolean Implements IUserDefinedCustomerUpdateAddrAdd.PrimaryFlag
      Get
        Return CType(Getter("PrimaryFlag"), Boolean)
      End Get
      Set(ByVal Value As Boolean)
        Setter("PrimaryFlag", Value)
      End Set
    End Property
    Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdateAddrAdd.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property
    Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerUpdateAddrAdd.AddedOn
      Get
        ' An unset value returns the default Date rather than Nothing, so it cannot be told apart
        ' from a date that was actually stored with that value.
        Return CType(Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdateAddrAdd.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerUpdateAddrAdd.ChangedOn
      Get
        Return CType(Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdateAddrAdd.ConcurrencyId
      Get
        Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property
#End Region
#Region " Constructors "
    Public Sub New()
      ' This builds the object with no container, row or schema, so any storage setup is left to
      ' the base class's parameterless constructor.
      MyBase.New()
    End Sub
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' The Nothing is cast to DataRow so the call binds to the base overload that takes a
      ' container and a row, giving an object with a container but no backing row.
      MyBase.New(Container, DirectCast(Nothing, System.Data.DataRow))
    End Sub
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      ' The container and row pass through unchanged, and the property keys are read and written
      ' through whatever storage the base class builds from them.
      MyBase.New(Container, Row)
    End Sub
    Public Sub New(ByVal Schema As ISchema)
      ' Only the schema reaches the base class, and no container or row is supplied.
      MyBase.New(Schema)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      ' The runtime formatter calls this signature when it deserializes an ISerializable type, and
      ' the stored data is handed to the base class unchanged.
      MyBase.New(info, context)
    End Sub
#End Region
  End Class
End Namespace
