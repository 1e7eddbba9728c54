' Holds a list of activity rows read from the USR_OBNORA_VW_PELVINEX_Activities database view and
' defines the schema that maps that view's columns to item properties. InitializeClass records the
' list and item interfaces and resolves their concrete types. InitializeSchema reads
' _ListInterface, so its schema name is only correct once InitializeClass has run. The
' two-argument Fill narrows the inherited filter to one PlanId and CustomerActivityId pair before
' loading, while the typed Item, Add, AddNew, CreateNew and Remove wrap untyped base members.
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo
Namespace UserDefinedInfo

<System.Serializable()> _
Public Class UserDefinedObnoraViewPelvinexActivitiees
	Inherits CALNENIX.API.Core.BusinessObjectCollection
	Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivitiees

   Public Sub New()
      MyBase.New()
   End Sub

   Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

      MyBase.New(OrgId, OrgUnitId)
   End Sub

   Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)

      MyBase.New(Name, ParentObject)
   End Sub

   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)
   End Sub

   ''' <summary>
   ''' Sets the values the inherited collection code reads. The name is replaced only when it is
   ''' empty, so a name given to the Name/ParentObject constructor is kept. Each interface field is
   ''' assigned before its concrete type is looked up, because each lookup takes the field just set.
   ''' </summary>
   Protected Overrides Sub InitializeClass()
      If Name.Length = 0 Then Name = "UserDefinedObnoraViewPelvinexActivitiees"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
      _ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivitiees)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
   End Sub

   ''' <summary>
   ''' Typed indexer that returns Nothing instead of throwing for an index outside 0 to Count - 1.
   ''' With three items, indexes 0, 1 and 2 return items, while 3 or -1 return Nothing. The base
   ''' item is cast to the item interface, so an item of another type would fail the cast.
   ''' </summary>
   Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities Implements IUserDefinedObnoraViewPelvinexActivitiees.Item
      Get
         If nIndex >= 0 And nIndex < Me.Items.Count Then
            Return CType(MyBase.Item(nIndex), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities)
         Else
            Return Nothing
         End If
      End Get
   End Property

   ''' <summary>
   ''' Loads the rows for one composite key, since PlanId and CustomerActivityId hold key positions
   ''' 1 and 2 in the schema. Both numbers are turned into strings with CStr, so PlanId 42 and
   ''' CustomerActivityId 7 become the filter values "42" and "7". The parameterless Fill runs only
   ''' after both entries are in place.
   ''' </summary>
   Public Overridable Overloads Sub Fill(ByVal PlanId As System.Int64, ByVal CustomerActivityId As System.Int64) Implements IUserDefinedObnoraViewPelvinexActivitiees.Fill
      ' Reset comes first so the two entries added below are not combined with filter entries left
      ' from an earlier call.
      Filter.Reset()
      Filter.Add("PlanId", CStr(PlanId))
      Filter.Add("CustomerActivityId", CStr(CustomerActivityId))

      Me.Fill()
   End Sub

   ''' <summary>
   ''' Returns Count - 1 as the new item's index, which relies on the base Add appending at the end.
   ''' With two items already present, the count becomes 3 and the method returns 2.
   ''' </summary>
   Public Overridable Overloads Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities) As Integer Implements IUserDefinedObnoraViewPelvinexActivitiees.Add

      MyBase.Add(Item)
      Return Me.Count - 1
   End Function

   ''' <summary>
   ''' Creates an item, adds it, and then reads back the item at the index Add returned through the
   ''' bounds-checked Item indexer.
   ''' </summary>
   Public Overridable Shadows Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities Implements IUserDefinedObnoraViewPelvinexActivitiees.AddNew

      Return Me.Item(Add(CreateNew()))
   End Function

   ''' <summary>
   ''' The result of BaseCreateNew is converted to the item interface on return. The new item is not
   ''' placed in the list here; Add or AddNew does that.
   ''' </summary>
   Public Shadows Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities Implements IUserDefinedObnoraViewPelvinexActivitiees.CreateNew

      Return MyBase.BaseCreateNew()
   End Function

   ''' <summary>
   ''' Lets callers remove an item by the item interface; the removal itself is done by the base.
   ''' </summary>
   Public Overridable Overloads Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities) Implements IUserDefinedObnoraViewPelvinexActivitiees.Remove

      MyBase.Remove(Item)
   End Sub

   ''' <summary>
   ''' Describes the view to the inherited data code. It builds one Schema whose table name is the
   ''' view, with DatabaseObjectType View, and one property-info object per column that maps a
   ''' property Name to a ColumnName. The Name values must match the keys the item class passes to
   ''' Getter. Every property is marked ReadOnly, and only PlanId and CustomerActivityId have a
   ''' nonzero KeyPosition, which gives a two-part key in that order.
   ''' </summary>
   Protected Overrides Sub InitializeSchema()
      Dim oActivityDate, oActivityText As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oCustomerActivityId As CALNENIX.API.Core.LongValuePropertyInfo
      Dim oMasterCustomerId As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oSchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema()
      ' The schema is named after the list interface's full name, so _ListInterface must already
      ' be set by InitializeClass.
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "USR_OBNORA_VW_PELVINEX_Activities"
      oSchema.TableName = "USR_OBNORA_VW_PELVINEX_Activities"
      oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View
      Dim oPlanId As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo()
      Dim oResolvedFlag As CALNENIX.API.Core.BooleanValuePropertyInfo
      Dim oSubcustomerId As CALNENIX.API.Core.IntegerValuePropertyInfo
      Dim oSubject, oTopic As CALNENIX.API.Core.StringValuePropertyInfo

      With oPlanId
         .Name = "PlanId"
         .ColumnName = "PLAN_ID"
         .Type = GetType(Long)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Plan Id"
         .Description = "Plan Id"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 1
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .DefaultValue = 0
         .MinValue = 0
         ' MaxValue is twelve nines, so together with MinValue 0 a plan id must lie from 0 to
         ' 999999999999; CustomerActivityId below uses the same range.
         .MaxValue = 999999999999
      End With
      oSchema.Add(oPlanId)

      oCustomerActivityId = New CALNENIX.API.Core.LongValuePropertyInfo()
      With oCustomerActivityId
         .Name = "CustomerActivityId"
         .ColumnName = "CUS_ACTIVITY_ID"
         .Type = GetType(Long)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Cus Activity Id"
         .Description = "Cus Activity Id"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 2
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .DefaultValue = 0
         .MinValue = 0
         .MaxValue = 999999999999
      End With
      oSchema.Add(oCustomerActivityId)

      oMasterCustomerId = New CALNENIX.API.Core.StringValuePropertyInfo()
      With oMasterCustomerId
         .Name = "MasterCustomerId"
         .ColumnName = "MASTER_CUSTOMER_ID"
         .Type = GetType(String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Master Customer Id"
         .Description = "Master Customer Id"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         ' MaxLength 12 caps the master customer id at twelve characters.
         .MaxLength = 12
      End With
      oSchema.Add(oMasterCustomerId)

      oSubcustomerId = New CALNENIX.API.Core.IntegerValuePropertyInfo()
      With oSubcustomerId
         .Name = "SubcustomerId"
         .ColumnName = "SUB_CUSTOMER_ID"
         .Type = GetType(Integer)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Sub Customer Id"
         .Description = "Sub Customer Id"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .DefaultValue = 0
         .MinValue = 0
         ' Sub customer ids are limited to the range 0 through 999, with 0 as the default.
         .MaxValue = 999
      End With
      oSchema.Add(oSubcustomerId)

      oActivityText = New CALNENIX.API.Core.StringValuePropertyInfo()
      With oActivityText
         .Name = "ActivityText"
         .ColumnName = "ACTIVITY_TEXT"
         .Type = GetType(String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Activity Text"
         .Description = "Activity Text"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         ' ActivityText sets no MaxLength, unlike the other string columns.
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
      End With
      oSchema.Add(oActivityText)

      oTopic = New CALNENIX.API.Core.StringValuePropertyInfo()
      With oTopic
         .Name = "Topic"
         .ColumnName = "TOPIC"
         .Type = GetType(String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Topic"
         .Description = "Topic"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .MaxLength = 50
      End With
      oSchema.Add(oTopic)

      oSubject = New CALNENIX.API.Core.StringValuePropertyInfo()
      With oSubject
         .Name = "Subject"
         .ColumnName = "SUBJECT"
         .Type = GetType(String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Subject"
         .Description = "Subject"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .MaxLength = 50
      End With
      oSchema.Add(oSubject)

      oActivityDate = New CALNENIX.API.Core.StringValuePropertyInfo()
      With oActivityDate
         .Name = "ActivityDate"
         .ColumnName = "ACTIVITY_DATE"
         ' ActivityDate is typed as String with MaxLength 8000 rather than as a date, so the item
         ' exposes it as text and any date parsing is left to the caller.
         .Type = GetType(String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Activity Date"
         .Description = "Activity Date"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         .MaxLength = 8000
      End With
      oSchema.Add(oActivityDate)

      oResolvedFlag = New CALNENIX.API.Core.BooleanValuePropertyInfo()
      With oResolvedFlag
         .Name = "ResolvedFlag"
         .ColumnName = "RESOLVED_FLAG"
         .Type = GetType(Boolean)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
         .Caption = "Resolved Flag"
         .Description = "Resolved Flag"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
         ' ResolvedFlag defaults to False and is not required.
         .DefaultValue = False
      End With
      oSchema.Add(oResolvedFlag)

      ' The schema is registered only after all nine property infos have been added to it.
      Schemas.Add(oSchema)
   End Sub

   ''' <summary>
   ''' Shared so binding code can get item property descriptors without an instance. The concrete
   ''' item type is resolved from the item interface, and a public static PropertyDescriptors method
   ''' is searched for on it, including inherited ones because of FlattenHierarchy. If one exists,
   ''' it is invoked with no target and no arguments and its result is returned. Otherwise
   ''' TypeDescriptor.GetProperties describes the type.
   ''' </summary>
   Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim oMethod As System.Reflection.MethodInfo
      Dim oType As System.Type = [Global].App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewPelvinexActivities))
      oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If oMethod Is Nothing Then
         Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
      Else
         Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
   End Function

End Class  ' UserDefinedObnoraViewPelvinexActivitiees 

End Namespace
