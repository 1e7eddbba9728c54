' Presents one staff-role row as eleven read-only properties, ten String and one Boolean. Each
' getter is one GetPropertyValue call with a fixed key, and all five constructors only forward to
' BusinessObject.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' One row of USR_MELSALIN_STAFF_ROLES_VW. Every property is read-only and reads its value by the Name
''' given in the list's schema, so the strings passed to GetPropertyValue must match those schema
''' names exactly.
''' </summary>
<Serializable()> Public Class UserDefinedMelsalinViewStaffRoles
   Inherits BusinessObject
   Implements IUserDefinedMelsalinViewStaffRoles

#Region "Class Implementation"
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Passes Nothing for the row, so the object is attached to its container without row data.
   ''' </summary>
   Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
   End Sub

   ''' <summary>
   ''' The only constructor that takes a DataRow directly, handing it to the base together with the
   ''' container.
   ''' </summary>
   Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
   End Sub

   Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
   End Sub

   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
   End Sub
#End Region

#Region "Properties"
   ''' <summary>
   ''' There are no setters in this class, so these values can be read but not assigned through it;
   ''' any conversion of what GetPropertyValue returns to String is left to Visual Basic's implicit
   ''' conversion.
   ''' </summary>
   Public Overridable Overloads ReadOnly Property UserId() As String Implements IUserDefinedMelsalinViewStaffRoles.UserId
      Get
         Return GetPropertyValue("UserId")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property UserName() As String Implements IUserDefinedMelsalinViewStaffRoles.UserName
      Get
         Return GetPropertyValue("UserName")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Code() As String Implements IUserDefinedMelsalinViewStaffRoles.Code
      Get
         Return GetPropertyValue("Code")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Description() As String Implements IUserDefinedMelsalinViewStaffRoles.Description
      Get
         Return GetPropertyValue("Description")
      End Get
   End Property

   ''' <summary>
   ''' Option1 to Option6 are six separate getters keyed "Option1" to "Option6"; renaming one means
   ''' changing both the key string and the interface member it implements.
   ''' </summary>
   Public Overridable Overloads ReadOnly Property Option1() As String Implements IUserDefinedMelsalinViewStaffRoles.Option1
      Get
         Return GetPropertyValue("Option1")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Option2() As String Implements IUserDefinedMelsalinViewStaffRoles.Option2
      Get
         Return GetPropertyValue("Option2")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Option3() As String Implements IUserDefinedMelsalinViewStaffRoles.Option3
      Get
         Return GetPropertyValue("Option3")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Option4() As String Implements IUserDefinedMelsalinViewStaffRoles.Option4
      Get
         Return GetPropertyValue("Option4")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Option5() As String Implements IUserDefinedMelsalinViewStaffRoles.Option5
      Get
         Return GetPropertyValue("Option5")
      End Get
   End Property

   Public Overridable Overloads ReadOnly Property Option6() As String Implements IUserDefinedMelsalinViewStaffRoles.Option6
      Get
         Return GetPropertyValue("Option6")
      End Get
   End Property

   ''' <summary>
   ''' The only Boolean getter; with no explicit conversion written, the value from GetPropertyValue
   ''' must be one Visual Basic can convert to Boolean or this return fails.
   ''' </summary>
   Public Overridable Overloads ReadOnly Property RoleAssigned() As Boolean Implements IUserDefinedMelsalinViewStaffRoles.RoleAssigned
      Get
         Return GetPropertyValue("RoleAssigned")
      End Get
   End Property

#End Region

End Class
End Namespace
