Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Namespace UserDefinedInfo


  ''' <summary> 
  ''' USR_OBNORA_VW_WEB_MemberList Business Object
  ''' </summary> 
  <Serializable()> _
  Public Class UserDefinedObnoraViewWebMemberlist
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewWebMemberlist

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
      ' Passes Nothing as the row, so the item belongs to the container but has no data row yet.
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
    ''' Each Getter string matches the property name in the collection's schema (CustomerId, not the
    ''' column name CUSTOMER_ID). A misspelling is not caught at compile time.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewWebMemberlist.CustomerId
      Get
        Return Getter("CustomerId")
      End Get
    End Property

    Public Overridable ReadOnly Property MemberName() As String Implements IUserDefinedObnoraViewWebMemberlist.MemberName
      Get
        Return Getter("MemberName")
      End Get
    End Property

  End Class

End Namespace
