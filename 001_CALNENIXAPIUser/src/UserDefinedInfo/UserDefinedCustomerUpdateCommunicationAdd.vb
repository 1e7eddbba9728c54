' Exposes one customer-update communication record as typed properties over values that the
' BusinessObject base class holds by field name. Each plain property reads through Getter and
' writes through Setter with a string key, so the base class owns the storage and this class only
' supplies the key and the declared type. Each code-typed property has a String companion. That
' companion returns the code text, or an empty string when no code object is set. When assigned,
' it turns the text into a code object through List and ToCodeObject and stores it through the
' code-typed property. The constructors only forward their arguments to the matching base
' constructors.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports System.Xml.XPath
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' The Serializable attribute works together with the SerializationInfo constructor below,
	''' which hands all restoring to the base class.
	''' </summary>
	<Serializable()> _
Public Class UserDefinedCustomerUpdateCommunicationAdd
  Inherits BusinessObject
  Implements IUserDefinedCustomerUpdateCommunicationAdd
	
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Attaches the object to a container with no data row, because the base receives Nothing in
  ''' place of a row.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container, Nothing)
  End Sub

  ''' <summary>
  ''' Passes the container and an existing DataRow to the base, which decides how that row backs the
  ''' field values read by Getter.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
    MyBase.New(Container, Row)
  End Sub

  ''' <summary>
  ''' Builds the object from a schema alone, with no container or row.
  ''' </summary>
  Public Sub New(ByVal Schema As Core.ISchema)
    MyBase.New(Schema)
  End Sub

  ''' <summary>
  ''' This deserialization constructor is needed so that an instance written out under the
  ''' Serializable attribute can be rebuilt. It adds nothing beyond the base.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' The string given to Getter and Setter is the field key, and it is what picks the stored value.
  ''' Renaming a property without changing its string keeps it reading and writing the old key. With
  ''' Option Strict Off, any conversion from Getter's result to the declared type happens implicitly
  ''' at run time.
  ''' </summary>
  Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.MasterCustomerId
		Get
			Return Getter("MasterCustomerId")
		End Get
		Set(ByVal Value As String)
			Setter("MasterCustomerId", Value)
		End Set
	End Property

  Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdateCommunicationAdd.SubcustomerId
		Get
			Return Getter("SubcustomerId")
		End Get
		Set(ByVal Value As Integer)
			Setter("SubcustomerId", Value)
		End Set
	End Property

  Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdateCommunicationAdd.ChangeId
		Get
			Return Getter("ChangeId")
		End Get
		Set(ByVal Value As Long)
			Setter("ChangeId", Value)
		End Set
	End Property

  Public Overridable Property CommunicationAddId() As Long Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationAddId
		Get
			Return Getter("CommunicationAddId")
		End Get
		Set(ByVal Value As Long)
			Setter("CommunicationAddId", Value)
		End Set
	End Property

  Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.LabelName
		Get
			Return Getter("LabelName")
		End Get
		Set(ByVal Value As String)
			Setter("LabelName", Value)
		End Set
	End Property

  Public Overridable Property ReplaceCommunicationFlag() As Boolean Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationFlag
		Get
			Return Getter("ReplaceCommunicationFlag")
		End Get
		Set(ByVal Value As Boolean)
			Setter("ReplaceCommunicationFlag", Value)
		End Set
	End Property

  Public Overridable Property ReplaceCommunicationType() As Core.ICode Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationType
		Get
			Return Getter("ReplaceCommunicationType")
		End Get
		Set(ByVal Value As Core.ICode)
			Setter("ReplaceCommunicationType", Value)
		End Set
	End Property
	
  Public Overridable Property ReplaceCommunicationTypeString() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationTypeString
    Get
      ' The string form is read through the code-typed property, so it shows whatever code object
      ' is currently stored under the ReplaceCommunicationType key.
      Dim myValue As Core.ICode = Me.ReplaceCommunicationType
      ' An unset code maps to an empty string, so callers get text rather than Nothing.
      If myValue Is Nothing Then
        Return String.Empty
      End If
      Return myValue.Code
    End Get
    Set(ByVal Value As String)
      ' Resolves the text through List on the ReplaceCommunicationType property and converts the
      ' match with ToCodeObject. The result is stored through the code-typed setter, so it lands
      ' under the ReplaceCommunicationType key rather than a separate string field.
      Me.ReplaceCommunicationType = ReplaceCommunicationType.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property ReplaceCommunicationLocationCode() As Core.ICode Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationLocationCode
		Get
			Return Getter("ReplaceCommunicationLocationCode")
		End Get
		Set(ByVal Value As Core.ICode)
			Setter("ReplaceCommunicationLocationCode", Value)
		End Set
	End Property
	
  Public Overridable Property ReplaceCommunicationLocationCodeString() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationLocationCodeString
    Get
      ' Uses the same pattern as the type string: read the stored code object and return its Code.
      Dim myValue As Core.ICode = Me.ReplaceCommunicationLocationCode
      If myValue Is Nothing Then
        Return String.Empty
      End If
      Return myValue.Code
    End Get
    Set(ByVal Value As String)
      ' The lookup goes through ReplaceCommunicationLocationCode.List, and the resulting code
      ' object is stored through the code-typed property.
      Me.ReplaceCommunicationLocationCode = ReplaceCommunicationLocationCode.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property ReplaceCommunicationFormatted() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.ReplaceCommunicationFormatted
		Get
			Return Getter("ReplaceCommunicationFormatted")
		End Get
		Set(ByVal Value As String)
			Setter("ReplaceCommunicationFormatted", Value)
		End Set
	End Property

  Public Overridable Property CommunicationTypeCode() As Core.ICode Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationTypeCode
		Get
			Return Getter("CommunicationTypeCode")
		End Get
		Set(ByVal Value As Core.ICode)
			Setter("CommunicationTypeCode", Value)
		End Set
	End Property
	
  Public Overridable Property CommunicationTypeCodeString() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationTypeCodeString
    Get
      ' Derived from the stored CommunicationTypeCode object, and empty when none is set.
      Dim myValue As Core.ICode = Me.CommunicationTypeCode
      If myValue Is Nothing Then
        Return String.Empty
      End If
      Return myValue.Code
    End Get
    Set(ByVal Value As String)
      ' Converts the text to a code object through CommunicationTypeCode.List before storing it,
      ' so only the code object is kept.
      Me.CommunicationTypeCode = CommunicationTypeCode.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property CommunicationLocationCode() As Core.ICode Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationLocationCode
		Get
			Return Getter("CommunicationLocationCode")
		End Get
		Set(ByVal Value As Core.ICode)
			Setter("CommunicationLocationCode", Value)
		End Set
	End Property
	
  Public Overridable Property CommunicationLocationCodeString() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationLocationCodeString
    Get
      ' Derived from the stored CommunicationLocationCode object, and empty when none is set.
      Dim myValue As Core.ICode = Me.CommunicationLocationCode
      If myValue Is Nothing Then
        Return String.Empty
      End If
      Return myValue.Code
    End Get
    Set(ByVal Value As String)
      ' Converts the text through CommunicationLocationCode.List and stores the code object under
      ' the CommunicationLocationCode key.
      Me.CommunicationLocationCode = CommunicationLocationCode.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property CommunicationFormatted() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.CommunicationFormatted
		Get
			Return Getter("CommunicationFormatted")
		End Get
		Set(ByVal Value As String)
			Setter("CommunicationFormatted", Value)
		End Set
	End Property

  Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.AddedBy
		Get
			Return Getter("AddedBy")
		End Get
		Set(ByVal Value As String)
			Setter("AddedBy", Value)
		End Set
	End Property

  Public Overridable Property AddedOn() As DateTime Implements IUserDefinedCustomerUpdateCommunicationAdd.AddedOn
		Get
			Return Getter("AddedOn")
		End Get
		Set(ByVal Value As DateTime)
			Setter("AddedOn", Value)
		End Set
	End Property

  Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdateCommunicationAdd.ChangedBy
		Get
			Return Getter("ChangedBy")
		End Get
		Set(ByVal Value As String)
			Setter("ChangedBy", Value)
		End Set
	End Property

  Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedCustomerUpdateCommunicationAdd.ChangedOn
		Get
			Return Getter("ChangedOn")
		End Get
		Set(ByVal Value As DateTime)
			Setter("ChangedOn", Value)
		End Set
	End Property

  ''' <summary>
  ''' Stored like the other fields. This class only reads and writes it and performs no comparison
  ''' with it.
  ''' </summary>
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdateCommunicationAdd.ConcurrencyId
		Get
			Return Getter("ConcurrencyId")
		End Get
		Set(ByVal Value As Long)
			Setter("ConcurrencyId", Value)
		End Set
	End Property

End Class
End Namespace
