' Exposes one read-only record of staff, plan, location, customer and contact values, all drawn
' from the underlying business object. Each property reads a named column through the inherited
' Getter and converts it with CStr or CDec. The constructors only forward to BusinessObject, so
' the class holds no state of its own. That means a new column needs a matching property, using
' the same name string in both the property and the interface.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' The attribute and the constructor that takes SerializationInfo and StreamingContext must stay
  ''' together, because runtime deserialization calls that constructor.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewPelvinexStaffplaninfo
      Inherits BusinessObject
      Implements IUserDefinedObnoraViewPelvinexStaffplaninfo


#Region "Constructors"
      Public Sub New()
        MyBase.New()
    End Sub

      ''' <summary>
      ''' The Nothing is cast to DataRow so that the call binds to the base overload that takes a
      ''' container and a row.
      ''' </summary>
      Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, CType(Nothing, DataRow))
    End Sub

      Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

      Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

      ''' <summary>
      ''' The runtime calls this constructor when it deserializes the object, and the base class
      ''' restores the stored state.
      ''' </summary>
      Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region
#Region "Properties"
      ''' <summary>
      ''' Each getter passes a literal column name to Getter, so a spelling change on either side
      ''' breaks the lookup. CStr turns Nothing into Nothing, but it throws InvalidCastException on
      ''' DBNull.
      ''' </summary>
      Public Overridable ReadOnly Property StaffId() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.StaffId
          Get
              Return CStr(Getter("StaffId"))
          End Get
      End Property
      Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.StaffName
          Get
              Return CStr(Getter("StaffName"))
          End Get
      End Property
      ''' <summary>
      ''' CDec turns Nothing into 0 and a string such as "12" into 12D. A value it cannot convert
      ''' raises an exception instead of returning a default.
      ''' </summary>
      Public Overridable ReadOnly Property PlanId() As Decimal Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.PlanId
          Get
              Return CDec(Getter("PlanId"))
          End Get
      End Property
      Public Overridable ReadOnly Property LocationId() As Decimal Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.LocationId
          Get
              Return CDec(Getter("LocationId"))
          End Get
      End Property
      Public Overridable ReadOnly Property Type() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.Type
          Get
              Return CStr(Getter("Type"))
          End Get
      End Property
      Public Overridable ReadOnly Property LocationName() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.LocationName
          Get
              Return CStr(Getter("LocationName"))
          End Get
      End Property
      ''' <summary>
      ''' A customer is identified by this string id together with the decimal
      ''' CustomerSubcustomerId, so both values are needed to name one customer.
      ''' </summary>
      Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.CustomerMasterCustomerId
          Get
              Return CStr(Getter("CustomerMasterCustomerId"))
          End Get
      End Property
      Public Overridable ReadOnly Property CustomerSubcustomerId() As Decimal Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.CustomerSubcustomerId
          Get
              Return CDec(Getter("CustomerSubcustomerId"))
          End Get
      End Property
      Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.CustomerName
          Get
              Return CStr(Getter("CustomerName"))
          End Get
      End Property
      Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.ContactMasterCustomerId
          Get
              Return CStr(Getter("ContactMasterCustomerId"))
          End Get
      End Property
      Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.ContactName
          Get
              Return CStr(Getter("ContactName"))
          End Get
      End Property
      Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.ContactFormattedAddress
          Get
              Return CStr(Getter("ContactFormattedAddress"))
          End Get
      End Property
      ''' <summary>
      ''' This is returned as Decimal, so a missing value read as Nothing shows up as 0 rather than
      ''' as no price.
      ''' </summary>
      Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexStaffplaninfo.TotalPrice
          Get
              Return CDec(Getter("TotalPrice"))
          End Get
      End Property

#End Region


  End Class
End Namespace
