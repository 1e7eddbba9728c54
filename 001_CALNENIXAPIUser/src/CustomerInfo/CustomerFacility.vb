' Adds the user-defined fields that CustomerFacilities registers in its schema to the base
' customer facility object. Each property reads and writes through the inherited Getter and Setter
' under its schema Name. Each region code has an ICode property and a String companion that shows
' the code text and resolves text back into a code, and the confirm-text child list is read-only.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo

Namespace CustomerInfo

  <Serializable()> _
  Public Class CustomerFacility
    Inherits Base.CustomerInfo.CustomerFacility

#Region " Business Methods "

    <Bindable(True)> _
    Public Overridable Property UserDefinedFacilityRegion() As ICode
      Get
        Return CType(Getter("UserDefinedFacilityRegion"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedFacilityRegion", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedFacilityRegionString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedFacilityRegion"), ICode)
        ' A missing region code shows as empty text rather than Nothing.
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Text is resolved through the List of the region code currently held, then stored through
        ' the ICode property.
        UserDefinedFacilityRegion = UserDefinedFacilityRegion.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedWebRegion() As ICode
      Get
        Return CType(Getter("UserDefinedWebRegion"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedWebRegion", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedWebRegionString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedWebRegion"), ICode)
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Same resolution for web region, whose codes come from the WEB subsystem according to the
        ' schema.
        UserDefinedWebRegion = UserDefinedWebRegion.List(value).ToCodeObject
      End Set
    End Property

    ''' <summary>
    ''' Returns the collection defined by the one-to-many schema entry; with no setter, callers
    ''' change its contents, not the reference.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerFacilityConfirmTextList() As IUserDefinedCustomerFacilityConfirmTextList
      Get
        Return CType(Getter("UserDefinedCustomerFacilityConfirmTextList"), IUserDefinedCustomerFacilityConfirmTextList)
      End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class


End Namespace
