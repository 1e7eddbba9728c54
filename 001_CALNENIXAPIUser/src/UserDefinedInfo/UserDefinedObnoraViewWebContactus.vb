' Gives read-only, typed access to one contact row for a customer, with customer, company and
' assigned-staff details. Each property passes its own name to the inherited Getter. Those names
' match the Name entries that UserDefinedObnoraViewWebContactues.InitializeSchema maps to database
' columns. That collection also creates these items and fills them filtered by CustomerId.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Namespace UserDefinedInfo


  ''' <summary> 
  ''' USR_OBNORA_VW_WEB_ContactUs Business Object
  ''' </summary> 
  <Serializable()> _
  Public Class UserDefinedObnoraViewWebContactus
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewWebContactus

#Region " CALNENIX Class Factory "

    '/// <summary>
    '/// Default constructor. 
    '/// </summary>
    Public Sub New()
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Container.
    '/// </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' Starts with no data row, linked only to the owning collection.
      MyBase.New(Container, Nothing)
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Container and Row property
    '/// </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Schema property
    '/// </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

    '/// <summary>
    '/// Constructor for serialization. 
    '/// </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' "CustomerId" maps to column CUSTOMER_ID in the collection's schema, where it is key position
    ''' 1 with a maximum length of 12; renaming this string breaks the lookup.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewWebContactus.CustomerId
      Get
        Return Getter("CustomerId")
      End Get
    End Property

    Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewWebContactus.CustomerName
      Get
        Return Getter("CustomerName")
      End Get
    End Property

    ''' <summary>
    ''' Schema gives the two email fields a maximum length of 100.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerEmail() As String Implements IUserDefinedObnoraViewWebContactus.CustomerEmail
      Get
        Return Getter("CustomerEmail")
      End Get
    End Property

    Public Overridable ReadOnly Property CompanyName() As String Implements IUserDefinedObnoraViewWebContactus.CompanyName
      Get
        Return Getter("CompanyName")
      End Get
    End Property

    Public Overridable ReadOnly Property StaffAssigned() As String Implements IUserDefinedObnoraViewWebContactus.StaffAssigned
      Get
        Return Getter("StaffAssigned")
      End Get
    End Property

    Public Overridable ReadOnly Property StaffAssignedEmail() As String Implements IUserDefinedObnoraViewWebContactus.StaffAssignedEmail
      Get
        Return Getter("StaffAssignedEmail")
      End Get
    End Property

    Public Overridable ReadOnly Property StaffAssignedPhone() As String Implements IUserDefinedObnoraViewWebContactus.StaffAssignedPhone
      Get
        Return Getter("StaffAssignedPhone")
      End Get
    End Property

    ''' <summary>
    ''' Schema marks every field here required and public read-only; this one allows up to 8000
    ''' characters.
    ''' </summary>
    Public Overridable ReadOnly Property StaffAssignedPhoto() As String Implements IUserDefinedObnoraViewWebContactus.StaffAssignedPhoto
      Get
        Return Getter("StaffAssignedPhoto")
      End Get
    End Property

  End Class

End Namespace
