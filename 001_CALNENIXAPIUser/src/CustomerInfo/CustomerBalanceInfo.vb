' Adds five user-defined balance fields to the generated customer balance object, reading and
' writing each through the inherited Getter and Setter by property name. Those names match the
' Name entries that CustomerBalanceInfoList registers in its schema, where each is tied to a
' database column, so renaming one side without the other breaks the link. Constructors only
' forward to the base.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace CustomerInfo

  <Serializable()> _
  Public Class CustomerBalanceInfo
    Inherits Generated.CustomerInfo.CustomerBalanceInfo

#Region " Business Methods "

    ''' <summary>
    ''' Decimal fields cast the stored object with CType, so an unset value reads as 0D.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable Property UserDefinedHoursCurrent() As Decimal
      Get
        Return CType(Getter("UserDefinedHoursCurrent"), Decimal)
      End Get
      Set(ByVal value As Decimal)
        Setter("UserDefinedHoursCurrent", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedHoursTotal() As Decimal
      Get
        Return CType(Getter("UserDefinedHoursTotal"), Decimal)
      End Get
      Set(ByVal value As Decimal)
        Setter("UserDefinedHoursTotal", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedMembershipCurrentBalance() As Decimal
      Get
        Return CType(Getter("UserDefinedMembershipCurrentBalance"), Decimal)
      End Get
      Set(ByVal value As Decimal)
        Setter("UserDefinedMembershipCurrentBalance", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedMembershipTotalBalance() As Decimal
      Get
        Return CType(Getter("UserDefinedMembershipTotalBalance"), Decimal)
      End Get
      Set(ByVal value As Decimal)
        Setter("UserDefinedMembershipTotalBalance", value)
      End Set
    End Property

    ''' <summary>
    ''' Kept as text, not a date, matching the string schema entry whose maximum length is 8000.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable Property UserDefinedMemberSince() As String
      Get
        Return CType(Getter("UserDefinedMemberSince"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedMemberSince", value)
      End Set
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

    ''' <summary>
    ''' Deserialization constructor; the base restores the state from the SerializationInfo.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class

End Namespace
