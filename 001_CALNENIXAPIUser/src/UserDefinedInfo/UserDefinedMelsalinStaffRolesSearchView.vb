' Wraps one row of the staff roles search view as a read-only business object, exposing a user id
' and an assigned flag. Its constructors pass the container, row, schema or serialization data
' straight to the base class. Each property reads its value from the base Getter by property name.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedMelsalinStaffRolesSearchView
    Inherits BusinessObject
    Implements IUserDefinedMelsalinStaffRolesSearchView

#Region " Public Constructor Logic "

    Public Sub New()

    End Sub

    Public Sub New( _
      ByVal Container As IBusinessObjectCollection _
      )

      MyBase.New(Container, Nothing)

    End Sub

    Public Sub New( _
      ByVal Container As IBusinessObjectCollection, _
      ByVal Row As System.Data.DataRow _
      )

      MyBase.New(Container, Row)

    End Sub

    Public Sub New( _
      ByVal Schema As ISchema _
      )

      MyBase.New(Schema)

    End Sub

    Public Sub New( _
      ByVal info As SerializationInfo, _
      ByVal context As StreamingContext _
      )

      MyBase.New(info, context)

    End Sub
#End Region

#Region " Public Interface "

    Public Overridable ReadOnly Property UserId() As String Implements IUserDefinedMelsalinStaffRolesSearchView.UserId
      Get
        ' The key is the schema property name UserId that the list's InitializeSchema declares,
        ' not the USER_ID column name, so renaming either side breaks the lookup.
        Return CStr(Getter("UserId"))
      End Get
    End Property

    Public Overridable ReadOnly Property AssignedFlag() As String Implements IUserDefinedMelsalinStaffRolesSearchView.AssignedFlag
      Get
        Return CStr(Getter("AssignedFlag"))
      End Get
    End Property

#End Region

  End Class

End Namespace
