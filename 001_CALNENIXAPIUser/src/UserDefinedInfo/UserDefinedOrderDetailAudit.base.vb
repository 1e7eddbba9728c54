' Holds one order-detail audit record as a business object whose fields live in the base class and
' are reached by name. Each property passes a fixed string to the inherited Getter and Setter.
' These strings must match the Name values that the UserDefinedOrderDetailAudits schema assigns to
' each column, or reads and writes will not reach the mapped column. The constructors only forward
' to BusinessObject. The Container and Row overload ties the record to a collection and an
' existing data row. The Container-only overload passes Nothing for the row, and the Schema
' overload builds the record from a schema instead.
Option Explicit On 
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedOrderDetailAudit
  Inherits BusinessObject
  Implements IUserDefinedOrderDetailAudit

#Region " Class Factory "

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)
    ' Passing Nothing as the row gives an item that belongs to Container but has no backing data
    ' row yet.
    MyBase.New(Container, Nothing)
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub
#End Region

  ' New deserialization constructor
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    ' Rebuilds the record from serialized data; the class is marked Serializable, and the base
    ' class restores its state.
    MyBase.New(info, context)
  End Sub

#End Region

  ' OrderNumber
  Public Overridable Property OrderNumber() As String Implements IUserDefinedOrderDetailAudit.OrderNumber
    Get
      ' The key "OrderNumber" must equal the schema Name for column ORDER_NO; it is part one of
      ' the four-part key.
      Return CType(Getter("OrderNumber"), String)
    End Get
    Set(ByVal Value As String)
      Setter("OrderNumber", Value)
    End Set
  End Property

  ' OrderLineNumber
  Public Overridable Property OrderLineNumber() As Decimal Implements IUserDefinedOrderDetailAudit.OrderLineNumber
    Get
      ' If Getter returns Nothing, CType yields 0D here rather than throwing, so an unset line
      ' number reads as 0.
      Return CType(Getter("OrderLineNumber"), Decimal)
    End Get
    Set(ByVal Value As Decimal)
      Setter("OrderLineNumber", Value)
    End Set
  End Property

  ' ChangeDate
  Public Overridable Property ChangeDate() As DateTime Implements IUserDefinedOrderDetailAudit.ChangeDate
    Get
      ' ChangeDate is the third key part; a Nothing value converts to DateTime.MinValue.
      Return CType(Getter("ChangeDate"), DateTime)
    End Get
    Set(ByVal Value As DateTime)
      Setter("ChangeDate", Value)
    End Set
  End Property

  ' ChangeOper
  Public Overridable Property ChangeOper() As String Implements IUserDefinedOrderDetailAudit.ChangeOper
    Get
      Return CType(Getter("ChangeOper"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ChangeOper", Value)
    End Set
  End Property

  ' ShipMasterCustomerId
  Public Overridable Property ShipMasterCustomerId() As String Implements IUserDefinedOrderDetailAudit.ShipMasterCustomerId
    Get
      Return CType(Getter("ShipMasterCustomerId"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ShipMasterCustomerId", Value)
    End Set
  End Property

  ' ShipSubcustomerId
  Public Overridable Property ShipSubcustomerId() As Integer Implements IUserDefinedOrderDetailAudit.ShipSubcustomerId
    Get
      ' The schema limits this value to 0 through 999, and a Nothing value reads as 0.
      Return CType(Getter("ShipSubcustomerId"), Integer)
    End Get
    Set(ByVal Value As Integer)
      Setter("ShipSubcustomerId", Value)
    End Set
  End Property

  ' ShipAddressId
  Public Overridable Property ShipAddressId() As Long Implements IUserDefinedOrderDetailAudit.ShipAddressId
    Get
      ' Long is used because the schema allows values up to twelve digits, which can exceed
      ' Integer's range.
      Return CType(Getter("ShipAddressId"), Long)
    End Get
    Set(ByVal Value As Long)
      Setter("ShipAddressId", Value)
    End Set
  End Property

#Region "Common System Properties"

  ' AddedBy
  Public Overridable Property AddedBy() As String Implements IUserDefinedOrderDetailAudit.AddedBy
    Get
      Return CType(Getter("AddedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  ' AddedOn
  Public Overridable Property AddedOn() As Date Implements IUserDefinedOrderDetailAudit.AddedOn
    Get
      Return CType(Getter("AddedOn"), Date)
    End Get
    Set(ByVal Value As Date)
      Setter("AddedOn", Value)
    End Set
  End Property

  ' ChangedBy
  Public Overridable Property ChangedBy() As String Implements IUserDefinedOrderDetailAudit.ChangedBy
    Get
      Return CType(Getter("ChangedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  ' ChangedOn
  Public Overridable Property ChangedOn() As Date Implements IUserDefinedOrderDetailAudit.ChangedOn
    Get
      Return CType(Getter("ChangedOn"), Date)
    End Get
    Set(ByVal Value As Date)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ' ConcurrencyId
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOrderDetailAudit.ConcurrencyId
    Get
      ' The schema marks ConcurrencyId as required, with a default of 0 and a range of 0 to
      ' 999999999999.
      Return CType(Getter("ConcurrencyId"), Long)
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

#End Region

#Region "Behaviours"
#End Region

#Region "Validations"
#End Region

#Region "Properties"
#End Region

 End Class

End Namespace
