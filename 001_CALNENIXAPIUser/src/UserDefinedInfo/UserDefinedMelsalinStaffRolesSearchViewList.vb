' Loads and holds the staff role rows for a user from the view named in its schema, handing out
' items typed through the staff role search view interface. InitializeClass names the list and
' resolves the list and item types. InitializeSchema then builds the schema from _ListInterface,
' so that field must already be set. Fill sets a UserId filter and runs the base fill, and the
' typed Item, Add, AddNew, CreateNew and Remove members wrap the untyped base collection.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  ''' <summary>
  ''' Collection of staff role rows for one user, read from the USR_MELSALIN_STAFF_ROLES_SEARCH_VW view.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedMelsalinStaffRolesSearchViewList
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinStaffRolesSearchViewList

#Region " Public Constructor Logic "

    Public Sub New()

    End Sub

    Public Sub New( _
      ByVal OrgId As String, _
      ByVal OrgUnitId As String)

      MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New( _
      ByVal Name As String, _
      ByVal ParentObject As IBusinessObject _
      )

      MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New( _
      ByVal info As SerializationInfo, _
      ByVal context As StreamingContext _
      )

      MyBase.New(info, context)

    End Sub
#End Region

#Region " Schema Definition "

    Protected Overrides Sub InitializeClass()

      ' A name given through the Name/ParentObject constructor is kept, and only an empty name
      ' gets the class default.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedMelsalinStaffRolesSearchViewList"

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
      _ListInterface = GetType(IUserDefinedMelsalinStaffRolesSearchViewList)
      ' Types are looked up through App for each interface rather than fixed here, so the item
      ' type this list creates depends on that lookup.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedMelsalinStaffRolesSearchView)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)

    End Sub

    Protected Overrides Sub InitializeSchema()

      Dim Schema As ISchema
      Dim ValueProperty As StringValuePropertyInfo


      Schema = New CALNENIX.API.Core.Schema

      ' Reading FullName throws if _ListInterface is still Nothing, so this step relies on
      ' InitializeClass having run first.
      Schema.Name = _ListInterface.FullName
      Schema.ItemCaption = "USR_MELSALIN_STAFF_ROLES_SEARCH_VW"
      Schema.TableName = "USR_MELSALIN_STAFF_ROLES_SEARCH_VW"
      Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

      ValueProperty = New StringValuePropertyInfo
      With ValueProperty
        .Name = "UserId"
        .ColumnName = "USER_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.ValueProperty
        .Caption = "User Id"
        .Description = "User Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' UserId is the only property given a key position (1), and it is required, non-Unicode
        ' and at most 20 characters.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Required
        .MaxLength = 20
      End With
      Schema.Add(ValueProperty)

      ValueProperty = New StringValuePropertyInfo
      With ValueProperty
        .Name = "AssignedFlag"
        .ColumnName = "ASSIGNED_FLAG"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.ValueProperty
        .Caption = "Assigned Flag"
        .Description = "Assigned Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        ' AssignedFlag is optional and not part of the key, with an 8000-character limit.
        .KeyPosition = Nothing
        .AccessModifier = AccessModifiers.Required
        .MaxLength = 8000
      End With
      Schema.Add(ValueProperty)


      Schemas.Add(Schema)

    End Sub

    Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim objType As System.Type
      Dim mi As System.Reflection.MethodInfo

      objType = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinStaffRolesSearchView))
      ' FlattenHierarchy means a public static PropertyDescriptors declared on a base class of the
      ' item type is also found.
      mi = objType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

      If mi Is Nothing Then

        ' When no such method exists, the descriptors come from standard TypeDescriptor reflection
        ' over the item type.
        Return System.ComponentModel.TypeDescriptor.GetProperties(objType)

      Else

        Return DirectCast(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)

      End If

    End Function

#End Region

#Region " Public Methods "

    Public Overridable Overloads Sub Fill(ByVal UserId As String) Implements IUserDefinedMelsalinStaffRolesSearchViewList.Fill
      ' Reset comes first so that criteria from an earlier Fill do not stay behind and combine
      ' with the new user id; the filter key is the property name UserId.
      Filter.Reset()
      Filter.Add("UserId", UserId)

      Fill()
    End Sub

#End Region

    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinStaffRolesSearchView Implements IUserDefinedMelsalinStaffRolesSearchViewList.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing, so with three items both
        ' Item(3) and Item(-1) give Nothing.
        If nIndex >= 0 And nIndex < Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinStaffRolesSearchView)
        Else
          Return Nothing
        End If
      End Get
    End Property


    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinStaffRolesSearchView) As Integer Implements IUserDefinedMelsalinStaffRolesSearchViewList.Add
      MyBase.Add(Item)
      ' The index is taken as Count - 1, which assumes the base Add appends; adding to an empty
      ' list returns 0.
      Return Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedMelsalinStaffRolesSearchView Implements IUserDefinedMelsalinStaffRolesSearchViewList.AddNew
      ' Creates an unattached item, appends it, and then reads it back through the returned index
      ' as the typed interface.
      Return Item(Add(CreateNew))
    End Function

    Public Function CreateNew() As IUserDefinedMelsalinStaffRolesSearchView Implements IUserDefinedMelsalinStaffRolesSearchViewList.CreateNew
      Return CType(BaseCreateNew(), IUserDefinedMelsalinStaffRolesSearchView)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinStaffRolesSearchView) Implements IUserDefinedMelsalinStaffRolesSearchViewList.Remove
      MyBase.Remove(Item)
    End Sub

  End Class

End Namespace
