' Read-only item type for one row of the USR_OBNORA_VW_MTG_MeetingProductInformation view whose
' schema the matching collection class builds. Each property fetches its value through the
' inherited Getter, using the same property name that the schema registers for that column. An
' instance can start empty, be bound to a collection with or without a DataRow, start from a
' schema, or be rebuilt by deserialization. No property has a setter.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewMeetingMeetingproductinformation
  Inherits BusinessObject
  Implements IUserDefinedObnoraViewMeetingMeetingproductinformation

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Binds the item to its owning collection with no data row; the base receives Nothing for the
  ''' row.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container, Nothing)
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub

  ''' <summary>
  ''' Standard deserialization constructor signature, which the .NET serializer uses to rebuild the
  ''' object from SerializationInfo.
  ''' </summary>
  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' ProductId and InstrMasterCustomerId hold key positions 1 and 2 in the collection's schema, so
  ''' together they identify one row. They are also the two parameters of the collection's Fill.
  ''' </summary>
  Public Overridable ReadOnly Property ProductId() As Long Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.ProductId
    Get
      ' The string passed to Getter must equal the Name of the matching PropertyInfo in the
      ' collection's InitializeSchema, or the lookup will not find the column.
      Return Getter("ProductId")
    End Get
  End Property

  Public Overridable ReadOnly Property InstrMasterCustomerId() As String Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.InstrMasterCustomerId
    Get
      Return Getter("InstrMasterCustomerId")
    End Get
  End Property

  Public Overridable ReadOnly Property Instructor() As String Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.Instructor
    Get
      Return Getter("Instructor")
    End Get
  End Property

  Public Overridable ReadOnly Property DeptCode() As String Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.DeptCode
    Get
      Return Getter("DeptCode")
    End Get
  End Property

  Public Overridable ReadOnly Property Department() As String Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.Department
    Get
      Return Getter("Department")
    End Get
  End Property

  Public Overridable ReadOnly Property CourseCode() As String Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.CourseCode
    Get
      Return Getter("CourseCode")
    End Get
  End Property

  ''' <summary>
  ''' Both flags are optional in the schema and default to False.
  ''' </summary>
  Public Overridable ReadOnly Property UserDefinedOnsiteFlag() As Boolean Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.UserDefinedOnsiteFlag
    Get
      Return Getter("UserDefinedOnsiteFlag")
    End Get
  End Property

  Public Overridable ReadOnly Property UserDefinedWebinarFlag() As Boolean Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.UserDefinedWebinarFlag
    Get
      Return Getter("UserDefinedWebinarFlag")
    End Get
  End Property

  Public Overridable ReadOnly Property Participants() As Integer Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.Participants
    Get
      Return Getter("Participants")
    End Get
  End Property

  ''' <summary>
  ''' Total is a Decimal with schema bounds of plus or minus 999999999999999999 and a default of 0.
  ''' </summary>
  Public Overridable ReadOnly Property Total() As Decimal Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.Total
    Get
      Return Getter("Total")
    End Get
  End Property

  Public Overridable ReadOnly Property StaffCount() As Integer Implements IUserDefinedObnoraViewMeetingMeetingproductinformation.StaffCount
    Get
      Return Getter("StaffCount")
    End Get
  End Property

End Class
End Namespace
