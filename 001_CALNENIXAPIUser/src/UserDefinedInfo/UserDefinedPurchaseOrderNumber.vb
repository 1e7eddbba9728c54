' Represents one user-defined purchase order number record for a customer and sub-customer. The
' record carries a type code, a begin and end date, comments, audit fields and a concurrency
' counter. Each property reads and writes through the base class's Getter and Setter, keyed by a
' string equal to a property Name in the schema built by
' UserDefinedPurchaseOrderNumbers.InitializeSchema. The constructors only forward to
' BusinessObject, for creation on its own, inside a collection, from a data row, from a schema or
' during deserialization.
Imports CALNENIX
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region "UserDefinedPurchaseOrderNumber"
  <Serializable()> _
   Public Class UserDefinedPurchaseOrderNumber
      Inherits BusinessObject
      Implements IUserDefinedPurchaseOrderNumber

#Region "DB Initializations"

      Public Sub New()
         MyBase.New()
      End Sub

      Public Sub New(ByVal Container As IBusinessObjectCollection)
         ' Nothing is passed for the row, so the object is tied to its collection with no DataRow
         ' supplied.
         MyBase.New(Container, Nothing)
      End Sub

      Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
         MyBase.New(Container, Row)
      End Sub

      Public Sub New(ByVal Schema As ISchema)
         MyBase.New(Schema)
      End Sub

      Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
         ' Lets deserialization rebuild the object through BusinessObject's matching (info,
         ' context) constructor.
         MyBase.New(info, context)
      End Sub

#End Region

#Region "Properties"

   Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPurchaseOrderNumber.MasterCustomerId
      Get
         ' The key string given to Getter and Setter must stay identical to the Name set in
         ' InitializeSchema, which maps it to its column (here MASTER_CUSTOMER_ID).
         Return CType(Me.Getter("MasterCustomerId"), String)
      End Get
      Set(ByVal Value As String)
         Me.Setter("MasterCustomerId", Value)
      End Set
   End Property

   Public Overridable Property SubcustomerId() As Int32 Implements IUserDefinedPurchaseOrderNumber.SubcustomerId
      Get
         ' If Getter yields Nothing, CType turns it into 0, so an unset sub-customer reads as 0,
         ' the same as the schema's DefaultValue.
         Return CType(Me.Getter("SubcustomerId"), Int32)
      End Get
      Set(ByVal Value As Int32)
         Me.Setter("SubcustomerId", Value)
      End Set
   End Property

   Public Overridable Property PONumber() As String Implements IUserDefinedPurchaseOrderNumber.PONumber
      Get
         Return CType(Me.Getter("PONumber"), String)
      End Get
      Set(ByVal Value As String)
         Me.Setter("PONumber", Value)
      End Set
   End Property

   Public Overridable Property POType() As ICode Implements IUserDefinedPurchaseOrderNumber.POType
      Get
         Return CType(Getter("POType"), ICode)
      End Get
      Set(ByVal Value As ICode)
         Setter("POType", Value)
      End Set
   End Property

   Public Overridable Property POTypeString() As String Implements IUserDefinedPurchaseOrderNumber.POTypeString
      Get
        ' The getter returns the code string, or an empty string when no code object is set, so
        ' callers never get Nothing from this property.
        Dim POType As ICode = CType(Getter("POType"), ICode)
        If POType Is Nothing Then Return String.Empty
        Return POType.Code
      End Get
      Set(ByVal Value As String)
        ' POType here is the property, not the getter's local, so the setter looks Value up
        ' through the List of the current POType code object and stores the ICode that
        ' ToCodeObject returns, not the raw string.
        POType = POType.List(Value).ToCodeObject
      End Set
   End Property

   Public Overridable Property BeginDate() As Date Implements IUserDefinedPurchaseOrderNumber.BeginDate
      Get
         Return CType(Me.Getter("BeginDate"), Date)
      End Get
      Set(ByVal Value As Date)
         Me.Setter("BeginDate", Value)
      End Set
   End Property

   Public Overridable Property EndDate() As Date Implements IUserDefinedPurchaseOrderNumber.EndDate
      Get
         ' A Nothing value becomes Date.MinValue through CType, so for this optional column an
         ' unset date and that value read the same.
         Return CType(Me.Getter("EndDate"), Date)
      End Get
      Set(ByVal Value As Date)
         Me.Setter("EndDate", Value)
      End Set
   End Property

   Public Overridable Property Comments() As String Implements IUserDefinedPurchaseOrderNumber.Comments
      Get
         Return CType(Me.Getter("Comments"), String)
      End Get
      Set(ByVal Value As String)
         Me.Setter("Comments", Value)
      End Set
   End Property

   Public Overridable Property AddedBy() As String Implements IUserDefinedPurchaseOrderNumber.AddedBy
      Get
         Return CType(Me.Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
         Me.Setter("AddedBy", Value)
      End Set
   End Property

   Public Overridable Property AddedOn() As Date Implements IUserDefinedPurchaseOrderNumber.AddedOn
      Get
         Return CType(Me.Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
         Me.Setter("AddedOn", Value)
      End Set
   End Property

   Public Overridable Property ChangedBy() As String Implements IUserDefinedPurchaseOrderNumber.ChangedBy
      Get
         Return CType(Me.Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
         Me.Setter("ChangedBy", Value)
      End Set
   End Property

   Public Overridable Property ChangedOn() As Date Implements IUserDefinedPurchaseOrderNumber.ChangedOn
      Get
         Return CType(Me.Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
         Me.Setter("ChangedOn", Value)
      End Set
   End Property

   Public Overridable Property ConcurrencyId As Int64 Implements IUserDefinedPurchaseOrderNumber.ConcurrencyId
       Get
         ' The schema limits this value to 0 through 999999999999, with a default of 0.
         Return CType(Me.Getter("ConcurrencyId"), Int64)
       End Get
       Set(value As Int64)
           Me.Setter("ConcurrencyId", value)
       End Set
   End Property

   ''' <summary>
   ''' No setter is exposed, so callers of this interface cannot change the flag directly.
   ''' </summary>
   Public Overridable ReadOnly Property CurrentFlag() As String Implements IUserDefinedPurchaseOrderNumber.CurrentFlag
      Get
         Return CType(Me.Getter("CurrentFlag"), String)
      End Get
   End Property

#End Region

End Class

#End Region

End Namespace
