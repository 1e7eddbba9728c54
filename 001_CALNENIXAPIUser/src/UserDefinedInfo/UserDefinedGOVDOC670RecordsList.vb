Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Collection over the USR_GOVDOC670_RECORDS table. Items are UserDefinedGOVDOC670Records objects
''' resolved through [Global].App.
''' </summary>
<Serializable()> _
Public Class UserDefinedGOVDOC670RecordsList
   Inherits BusinessObjectCollection
   Implements IUserDefinedGOVDOC670RecordsList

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
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedGOVDOC670RecordsList"
      ' The interfaces are assigned before the concrete list and item types are resolved.
      Me.CALNENIXNamespace = Enumerations.NamespaceEnum.Enterprise_User_Defined_Info
      _ListInterface = GetType(IUserDefinedGOVDOC670RecordsList)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedGOVDOC670Records)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
   End Sub

   '********************************************
   '* Property: Item
   '* Types: UserDefinedGOVDOC670Records
   '* This property gets the item at the index specified
   '* by nIndex.
   '********************************************
   Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedGOVDOC670Records Implements IUserDefinedGOVDOC670RecordsList.Item
      Get
         ' An index out of range returns Nothing, so callers must test for it.
         If (nIndex >= 0 And nIndex < Items.Count) Then
            Return CType(MyBase.Item(nIndex), IUserDefinedGOVDOC670Records)
         End If
         Return Nothing
      End Get
   End Property

   '********************************************
   '* Function: Add
   '* Return: Integer
   '* Types: UserDefinedGOVDOC670Records
   '* This function will insert Item into 
   '* the internal list of items and return the index
   '* where the item was added.
   '********************************************
   Public Overridable Overloads Function Add(ByVal Item As IUserDefinedGOVDOC670Records) As Integer Implements IUserDefinedGOVDOC670RecordsList.Add
      MyBase.Add(Item)
      ' This index is valid only if MyBase.Add appends to the end of the list.
      Return Count - 1
   End Function

   '********************************************
   '* Function: AddNew
   '* Return: UserDefinedGOVDOC670Records
   '* This function will create a new instance of 
   '* UserDefinedGOVDOC670Records aas a business
   '* object Item's interface and add it to the 
   '* internal list of Items.
   '* Note: this calls Me.Add()
   '********************************************
   Public Overridable Overloads Function AddNew() As IUserDefinedGOVDOC670Records Implements IUserDefinedGOVDOC670RecordsList.AddNew
      ' AddNew returns the item just appended, looked up by the index that Add returned.
      Return Item(Add(CreateNew()))
   End Function

   '********************************************
   '* Function: CreateNew
   '* Return: IUserDefinedGOVDOC670Records
   '* This function will dynamically create a new instance 
   '* of UserDefinedGOVDOC670Records as a business object 
   '* Item's interface and return it to the caller.
   '* It will not set any property defaults nor will
   '* it insert it into Me.list.
   '********************************************
   Public Function CreateNew() As IUserDefinedGOVDOC670Records Implements IUserDefinedGOVDOC670RecordsList.CreateNew
      ' The item is not inserted into the list and no defaults are set.
      Return CType(BaseCreateNew(), IUserDefinedGOVDOC670Records)
   End Function

   '********************************************
   '* Sub: Remove
   '* Parameters: Item as UserDefinedGOVDOC670Records
   '* This procedures takes an item and removes
   '* it from the internal list that Me maintains.
   '* If Item is not in the internal list no action
   '* is taken.
   '********************************************
   Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedGOVDOC670Records) Implements IUserDefinedGOVDOC670RecordsList.Remove
      MyBase.Remove(Item)
   End Sub
#End Region

#Region " Collection Schema "
   '********************************************
   '* Sub: InitializeSchema
   '* This routine will declare the variable properties
   '* for UserDefinedInfo.UserDefinedGOVDOC670RecordsList and it will 
   '* describe the physical characteristics of it's persistant
   '* data source.  The schema created is added to
   '* Schemas.
   '********************************************
   Protected Overrides Sub InitializeSchema()
      ' The schema name comes from _ListInterface, which InitializeClass sets.
      Dim oPropertyInfoList As ISchema = New Schema
      oPropertyInfoList.Name = Me._ListInterface.FullName
      oPropertyInfoList.ItemCaption = "USR_GOVDOC670_RECORDS"
      oPropertyInfoList.TableName = "USR_GOVDOC670_RECORDS"
      ' Only the table binding is declared here, with no column properties.
      oPropertyInfoList.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Schemas.Add(oPropertyInfoList)
   End Sub

   ''' <summary>
   ''' Prefers a public static PropertyDescriptors method on the item type and falls back to
   ''' TypeDescriptor.GetProperties.
   ''' </summary>
   Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedGOVDOC670Records))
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
