Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Collection over the USR_MELSALIN_STAFF_ROLES_VW view. Each item is one staff role row, and its
''' properties are read-only.
''' </summary>
<Serializable()> _
Public Class UserDefinedMelsalinViewStaffRolesList
   Inherits BusinessObjectCollection
   Implements IUserDefinedMelsalinViewStaffRolesList

#Region " Class Implementation "
   Public Sub New()
      MyBase.New()
   End Sub

   Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.new(OrgId, OrgUnitId)
   End Sub

   Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
   End Sub

   ''' <summary>
   ''' This constructor is needed so the Serializable collection can be rebuilt from
   ''' SerializationInfo. Removing it would break deserialization.
   ''' </summary>
   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
   End Sub

   '********************************************
   '* Sub: InitializeClass
   '* The class initialization consists of assigning
   '* values to the class variables defined in the 
   '* Module class.  These are common things that need 
   '* to be set one time per class.  Things like notifies
   '* which namespace this object belongs to, what its
   '* item interface is, what list interface belongs to
   '* it, etc...
   '* Return: None
   '********************************************
   Protected Overrides Sub InitializeClass()
      ' Assign a default name if not one already
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedMelsalinViewStaffRolesList"
      ' The interfaces must be set before their concrete types are looked up. Each type comes from
      ' [Global].App, so the mapped implementation may differ from the classes in this file.
      Me.CALNENIXNamespace = Enumerations.NamespaceEnum.Enterprise_User_Defined_Info
      _ListInterface = GetType(IUserDefinedMelsalinViewStaffRolesList)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedMelsalinViewStaffRoles)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
   End Sub

   '********************************************
   '* Property: Item
   '* Types: UserDefinedMelsalinViewStaffRoles
   '* This property gets the item at the index specified
   '* by nIndex.
   '********************************************
   Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinViewStaffRoles Implements IUserDefinedMelsalinViewStaffRolesList.Item
      Get
         ' An index out of range returns Nothing instead of throwing, so callers must check the
         ' result. Both comparisons are always evaluated, which has no effect here because they
         ' have no side effects.
         If (nIndex >= 0 And nIndex < Items.Count) Then
            Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinViewStaffRoles)
         End If
         Return Nothing
      End Get
   End Property

   '********************************************
   '* Sub: Fill
   '* Params: UserId, Code
   '* This routine will populate the list for 
   '* UserDefinedInfo.UserDefinedMelsalinViewStaffRolesList
   '* with the rows matching the given UserId and Code.
   '* Return: None
   '********************************************
   Public Overridable Overloads Sub Fill(ByVal UserId As String, ByVal Code As String) Implements IUserDefinedMelsalinViewStaffRolesList.Fill
      ' Reset Filter object, remove all criteria
      Filter.Reset()
      ' Filter.Reset runs first so criteria from an earlier Fill do not add to these. Both UserId
      ' and Code are always added as criteria.
      Filter.Add("UserId", UserId)
      Filter.Add("Code", Code)
      ' Fill collection from data source
      Fill()
   End Sub

   '********************************************
   '* Function: Add
   '* Return: Integer
   '* Types: UserDefinedMelsalinViewStaffRoles
   '* This function will insert Item into 
   '* the internal list of items and return the index
   '* where the item was added.
   '********************************************
   Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinViewStaffRoles) As Integer Implements IUserDefinedMelsalinViewStaffRolesList.Add
      MyBase.Add(Item)
      ' This returns the last position, so it is only the new item's index while MyBase.Add
      ' appends to the end. With 3 items already present, the new item is at index 3.
      Return Count - 1
   End Function

   '********************************************
   '* Function: AddNew
   '* Return: UserDefinedMelsalinViewStaffRoles
   '* This function will create a new instance of 
   '* UserDefinedMelsalinViewStaffRoles aas a business
   '* object Item's interface and add it to the 
   '* internal list of Items.
   '* Note: this calls Me.Add()
   '********************************************
   Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinViewStaffRoles Implements IUserDefinedMelsalinViewStaffRolesList.AddNew
      ' The index from Add is passed straight to Item, so AddNew returns the same object that was
      ' just appended.
      Return Item(Add(CreateNew()))
   End Function

   '********************************************
   '* Function: CreateNew
   '* Return: IUserDefinedMelsalinViewStaffRoles
   '* This function will dynamically create a new instance 
   '* of UserDefinedMelsalinViewStaffRoles as a business object 
   '* Item's interface and return it to the caller.
   '* It will not set any property defaults nor will
   '* it insert it into Me.list.
   '********************************************
   Public Function CreateNew() As IUserDefinedMelsalinViewStaffRoles Implements IUserDefinedMelsalinViewStaffRolesList.CreateNew
      ' The new item is not added to the list and no defaults are set. Use AddNew or Add to
      ' include it.
      Return CType(BaseCreateNew(), IUserDefinedMelsalinViewStaffRoles)
   End Function

   '********************************************
   '* Sub: Remove
   '* Parameters: Item as UserDefinedMelsalinViewStaffRoles
   '* This procedures takes an item and removes
   '* it from the internal list that Me maintains.
   '* If Item is not in the internal list no action
   '* is taken.
   '********************************************
   Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinViewStaffRoles) Implements IUserDefinedMelsalinViewStaffRolesList.Remove
      MyBase.Remove(Item)
   End Sub
#End Region

#Region " Collection Schema "
   '********************************************
   '* Sub: InitializeSchema
   '* This routine will declare the variable properties
   '* for UserDefinedInfo.UserDefinedMelsalinViewStaffRolesList and it will 
   '* describe the physical characteristics of it's persistant
   '* data source.  The schema created is added to
   '* Schemas.
   '********************************************
   Protected Overrides Sub InitializeSchema()
      ' The schema is named after _ListInterface, so InitializeClass must have run first.
      ' Otherwise _ListInterface is Nothing here.
      Dim oPropertyInfoList As ISchema = New Schema
      oPropertyInfoList.Name = Me._ListInterface.FullName
      oPropertyInfoList.ItemCaption = "USR_MELSALIN_STAFF_ROLES_VW"
      oPropertyInfoList.TableName = "USR_MELSALIN_STAFF_ROLES_VW"
      ' Rows are read from a view, not a table.
      oPropertyInfoList.DatabaseObjectType = DatabaseObjectTypeEnum.View

      Dim oUserId As New StringValuePropertyInfo()
      With oUserId
         .Name = "UserId"
         .ColumnName = "USER_ID"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "User Id"
         .Description = "User Id"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         ' UserId (position 1) and Code (position 3) are the only key columns. A KeyPosition of 0
         ' marks a column that is not part of the key.
         .KeyPosition = 1
         .AccessModifier = AccessModifiers.Public
         ' MaxLength limits the stored string length. UserId is 20 characters, UserName 80, Code
         ' 24 and Description 50.
         .MaxLength = 20
      End With
      oPropertyInfoList.Add(oUserId)

      Dim oUserName As New StringValuePropertyInfo()
      With oUserName
         .Name = "UserName"
         .ColumnName = "USER_NAME"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "User Name"
         .Description = "User Name"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 80
      End With
      oPropertyInfoList.Add(oUserName)

      Dim oCode As New StringValuePropertyInfo()
      With oCode
         .Name = "Code"
         .ColumnName = "CODE"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "Role"
         .Description = "Role"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 3
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 24
      End With
      oPropertyInfoList.Add(oCode)

      Dim oDescription As New StringValuePropertyInfo()
      With oDescription
         .Name = "Description"
         .ColumnName = "DESCR"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "Role Description"
         .Description = "Role Description"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 50
      End With
      oPropertyInfoList.Add(oDescription)

      Dim oOption1 As New StringValuePropertyInfo()
      With oOption1
         .Name = "Option1"
         .ColumnName = "OPTION_1"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_1 Level"
         .Description = "OPTION_1 Level"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         ' Each of the six option columns allows up to 8000 characters.
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption1)

      Dim oOption2 As New StringValuePropertyInfo()
      With oOption2
         .Name = "Option2"
         .ColumnName = "OPTION_2"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_2"
         .Description = "OPTION_2"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption2)

      Dim oOption3 As New StringValuePropertyInfo()
      With oOption3
         .Name = "Option3"
         .ColumnName = "OPTION_3"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_3"
         .Description = "OPTION_3"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption3)

      Dim oOption4 As New StringValuePropertyInfo()
      With oOption4
         .Name = "Option4"
         .ColumnName = "OPTION_4"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_4"
         .Description = "OPTION_4"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption4)

      Dim oOption5 As New StringValuePropertyInfo()
      With oOption5
         .Name = "Option5"
         .ColumnName = "OPTION_5"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_5"
         .Description = "OPTION_5"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption5)

      Dim oOption6 As New StringValuePropertyInfo()
      With oOption6
         .Name = "Option6"
         .ColumnName = "OPTION_6"
         .Type = GetType(String)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "OPTION_6"
         .Description = "OPTION_6"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         .MaxLength = 8000
      End With
      oPropertyInfoList.Add(oOption6)

      Dim oRoleAssigned As New BooleanValuePropertyInfo()
      With oRoleAssigned
         .Name = "RoleAssigned"
         .ColumnName = "ROLE_ASSIGNED"
         .Type = GetType(Boolean)
         .PropertyType = PropertyTypeEnum.DataBound
         .Caption = "ROLE_ASSIGNED"
         .Description = "ROLE_ASSIGNED"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = AccessModifiers.Public
         ' RoleAssigned defaults to False, unlike the string columns, which set no default.
         .DefaultValue = False
      End With
      oPropertyInfoList.Add(oRoleAssigned)

      ' The schema is registered only after every property has been added to it.
      Schemas.Add(oPropertyInfoList)
   End Sub

   ''' <summary>
   ''' Resolves the mapped item type and returns its public static PropertyDescriptors, including
   ''' one inherited through FlattenHierarchy. If no such method exists, it falls back to
   ''' TypeDescriptor.GetProperties on that type.
   ''' </summary>
   Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinViewStaffRoles))
      Dim method As System.Reflection.MethodInfo = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If Not method Is Nothing Then
         'return the property descriptors
         Return CType(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      Else
         Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
      End If
   End Function
#End Region
End Class
End Namespace
