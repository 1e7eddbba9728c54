Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Collection over the USR_ERRORS_AddressMerge table. Despite the file name, the class name has no
''' List suffix, and the interface names follow the class.
''' </summary>
<Serializable()> _
Public Class UserDefinedErrorsAddressmerges
   Inherits BusinessObjectCollection
   Implements IUserDefinedErrorsAddressmerges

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

   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
      ' This constructor is needed so the Serializable collection can be deserialized.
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
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedErrorsAddressmerges"
      ' The interfaces are assigned before the concrete list and item types are resolved through
      ' [Global].App.
      Me.CALNENIXNamespace = Enumerations.NamespaceEnum.Enterprise_User_Defined_Info
      _ListInterface = GetType(IUserDefinedErrorsAddressmerges)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedErrorsAddressmerge)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
   End Sub

   '********************************************
   '* Property: Item
   '* Types: UserDefinedErrorsAddressmerge
   '* This property gets the item at the index specified
   '* by nIndex.
   '********************************************
   Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedErrorsAddressmerge Implements IUserDefinedErrorsAddressmerges.Item
      Get
         ' An index out of range returns Nothing instead of raising an error.
         If (nIndex >= 0 And nIndex < Items.Count) Then
            Return CType(MyBase.Item(nIndex), IUserDefinedErrorsAddressmerge)
         End If
         Return Nothing
      End Get
   End Property

   '********************************************
   '* Function: Add
   '* Return: Integer
   '* Types: UserDefinedErrorsAddressmerge
   '* This function will insert Item into 
   '* the internal list of items and return the index
   '* where the item was added.
   '********************************************
   Public Overridable Overloads Function Add(ByVal Item As IUserDefinedErrorsAddressmerge) As Integer Implements IUserDefinedErrorsAddressmerges.Add
      MyBase.Add(Item)
      ' This index is correct only while MyBase.Add appends at the end of the list.
      Return Count - 1
   End Function

   '********************************************
   '* Function: AddNew
   '* Return: UserDefinedErrorsAddressmerge
   '* This function will create a new instance of 
   '* UserDefinedErrorsAddressmerge aas a business
   '* object Item's interface and add it to the 
   '* internal list of Items.
   '* Note: this calls Me.Add()
   '********************************************
   Public Overridable Overloads Function AddNew() As IUserDefinedErrorsAddressmerge Implements IUserDefinedErrorsAddressmerges.AddNew
      ' AddNew returns the item that was just appended, looked up by the index that Add returned.
      Return Item(Add(CreateNew()))
   End Function

   '********************************************
   '* Function: CreateNew
   '* Return: IUserDefinedErrorsAddressmerge
   '* This function will dynamically create a new instance 
   '* of UserDefinedErrorsAddressmerge as a business object 
   '* Item's interface and return it to the caller.
   '* It will not set any property defaults nor will
   '* it insert it into Me.list.
   '********************************************
   Public Function CreateNew() As IUserDefinedErrorsAddressmerge Implements IUserDefinedErrorsAddressmerges.CreateNew
      ' The item is neither added to the list nor given defaults.
      Return CType(BaseCreateNew(), IUserDefinedErrorsAddressmerge)
   End Function

   '********************************************
   '* Sub: Remove
   '* Parameters: Item as UserDefinedErrorsAddressmerge
   '* This procedures takes an item and removes
   '* it from the internal list that Me maintains.
   '* If Item is not in the internal list no action
   '* is taken.
   '********************************************
   Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedErrorsAddressmerge) Implements IUserDefinedErrorsAddressmerges.Remove
      MyBase.Remove(Item)
   End Sub
#End Region

#Region " Collection Schema "
   '********************************************
   '* Sub: InitializeSchema
   '* This routine will declare the variable properties
   '* for UserDefinedInfo.UserDefinedErrorsAddressmerges and it will 
   '* describe the physical characteristics of it's persistant
   '* data source.  The schema created is added to
   '* Schemas.
   '********************************************
   Protected Overrides Sub InitializeSchema()
      ' The schema name depends on _ListInterface, so InitializeClass has to run before this.
      Dim oPropertyInfoList As ISchema = New Schema
      oPropertyInfoList.Name = Me._ListInterface.FullName
      oPropertyInfoList.ItemCaption = "USR_ERRORS_AddressMerge"
      oPropertyInfoList.TableName = "USR_ERRORS_AddressMerge"
      ' Only the table binding is declared here. No column properties are added to this schema.
      oPropertyInfoList.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Schemas.Add(oPropertyInfoList)
   End Sub

   ''' <summary>
   ''' Uses the item type's static PropertyDescriptors method when one exists, otherwise
   ''' TypeDescriptor.GetProperties.
   ''' </summary>
   Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedErrorsAddressmerge))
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
