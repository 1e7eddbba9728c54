' Holds and loads rows of USR_MELSALIN_PRODUCT_RATE_ROLE as UserDefinedMelsalinProductRateRole
' items. InitializeClass resolves the concrete list and item types from their interfaces through
' [Global].App. InitializeSchema then builds the table mapping, taking its Name from the interface
' that InitializeClass stored, so the class step has to run first. The schema's four KeyPosition
' values (ProductId, RateStructure, RateCode, RoleCodeId) are exactly what the four-argument Fill
' filters on. AddNew passes each new row from CreateNew to Add and then to Item, with AddedOn set
' at creation, and PropertyDescriptors exposes the item type's property descriptors.
Imports System.Runtime.Serialization
Imports System.Reflection

Imports CALNENIX
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' Collection of product rate role rows in USR_MELSALIN_PRODUCT_RATE_ROLE. Its list and item types
	''' are looked up from their interfaces through App rather than fixed here.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinProductRateRoles
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedMelsalinProductRateRoles

        '''#Region " Constructors "

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        ''' <param name="OrgId">Org id</param>
        ''' <param name="OrgUnitId">Org unit id</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        ''' <param name="Name">Class name</param>
        ''' <param name="ParentObject">Parent object</param>
        ''' <remarks></remarks>
        Public Sub New( _
                        ByVal Name As String, _
                        ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

		'''#End Region

		'''#Region " Class Factory "

		''' <summary>
		''' The Initialize Class is used to override the base class implementation
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Only an empty Name is replaced, so any name already set is kept.
			If Name.Length = 0 Then
				Name = "UserDefinedMelsalinProductRateRoles"
			End If
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedMelsalinProductRateRoles)
			' Each type lookup reads the interface field assigned on the line before it, so each
			' interface must be set before its type is resolved.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMelsalinProductRateRole)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		'''#End Region

		'''#Region " Public Methods "

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProductRateRole Implements IUserDefinedMelsalinProductRateRoles.Item
			Get
				' An index outside 0 to Count-1 returns Nothing instead of throwing. And evaluates
				' both comparisons, which does no harm here. With 3 items, Item(3) and Item(-1)
				' both give Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinProductRateRole)
				End If
				Return Nothing
			End Get
		End Property

		Public Overridable Overloads Sub Fill( _
		 ByVal ProductId As Long, _
		 ByVal RateStructure As String, _
         ByVal RateCode As String, ByVal RoleCodeId As Long) Implements IUserDefinedMelsalinProductRateRoles.Fill
			' The filter is reset before the four key values are added, so each call filters only
			' on its own arguments.
			Filter.Reset()

			' Long keys are added as text through CStr. For example, Fill(12, "STD", "R1", 5)
			' filters ProductId "12", RateStructure "STD", RateCode "R1" and RoleCodeId "5", which
			' covers all four key positions of the schema.
			Filter.Add("ProductId", CStr(ProductId))
			Filter.Add("RateStructure", RateStructure)
			Filter.Add("RateCode", RateCode)
			Filter.Add("RoleCodeId", CStr(RoleCodeId))
			' Calls the parameterless base Fill, which runs with the filter just built.
			Fill()
		End Sub

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProductRateRole) As Integer Implements IUserDefinedMelsalinProductRateRoles.Add
			MyBase.Add(Item)
			' Returns Count - 1, the last index, taken as the new item's position; AddNew passes
			' this index straight back into Item.
			Return Count - 1
		End Function

		''' <summary>
		''' Return a new instance with a default key
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinProductRateRole Implements IUserDefinedMelsalinProductRateRoles.AddNew
			' Creates the item, appends it and returns it by reading it back at its index, so the
			' result is the instance the collection holds.
			Return Item(Add(CreateNew()))
		End Function

		Public Function CreateNew() As IUserDefinedMelsalinProductRateRole Implements IUserDefinedMelsalinProductRateRoles.CreateNew
			' DirectCast throws if the object the base creates does not implement the item
			' interface.
			Dim myItem As IUserDefinedMelsalinProductRateRole = DirectCast(MyBase.BaseCreateNew(), IUserDefinedMelsalinProductRateRole)
			myItem.AddedOn = Now
			Return myItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProductRateRole) Implements IUserDefinedMelsalinProductRateRoles.Remove
			MyBase.Remove(Item)
		End Sub

		'''#End Region

		Protected Overrides Sub InitializeSchema()

			' Depends on _ListInterface having been set in InitializeClass, since the schema Name
			' is taken from it.
			Dim mySchema As ISchema = New CALNENIX.API.Core.Schema()
			mySchema.Name = _ListInterface.FullName
			mySchema.ItemCaption = "Product Rate Role"
			mySchema.TableName = "USR_MELSALIN_PRODUCT_RATE_ROLE"
			mySchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			' KeyPosition 1 to 4 on ProductId, RateStructure, RateCode and RoleCodeId marks the
			' composite key, and every other property uses 0. Long values here are bounded from 0
			' to 999999999999.
			Call mySchema.Add( _
				New CALNENIX.API.Core.LongValuePropertyInfo With {.Name = "ProductId", _
				.ColumnName = "PRODUCT_ID", _
				.Type = GetType(Long), _
				.PropertyType = PropertyTypeEnum.DataStore, _
				.Caption = "Product Id", _
				.Description = "Product Id", _
				.IsValueType = True, _
				.IsRequired = True, _
				.Unicode = False, _
				.KeyPosition = 1, _
				.AccessModifier = AccessModifiers.Public, _
				.DefaultValue = 0, _
				.MinValue = 0, _
                .MaxValue = 999999999999})
            ' String key parts are limited to 24 characters and are non-Unicode, like every column
            ' in this schema.
            Call mySchema.Add( _
            New CALNENIX.API.Core.StringValuePropertyInfo With { _
            .Name = "RateStructure", _
            .ColumnName = "RATE_STRUCTURE", _
            .Type = GetType(String), _
            .PropertyType = PropertyTypeEnum.DataStore, _
            .Caption = "Rate Structure", _
            .Description = "Rate Structure", _
            .IsValueType = True, _
            .IsRequired = True, _
            .Unicode = False, _
            .KeyPosition = 2, _
            .AccessModifier = AccessModifiers.Public, _
            .MaxLength = 24 _
        })

            Call mySchema.Add( _
            New CALNENIX.API.Core.StringValuePropertyInfo With { _
            .Name = "RateCode", _
            .ColumnName = "RATE_CODE", _
            .Type = GetType(String), _
            .PropertyType = PropertyTypeEnum.DataStore, _
            .Caption = "Rate Code", _
            .Description = "Rate Code", _
            .IsValueType = True, _
            .IsRequired = True, _
            .Unicode = False, _
            .KeyPosition = 3, _
            .AccessModifier = AccessModifiers.Public, _
            .MaxLength = 24 _
        })

            ' RoleCodeId is both the fourth key part and auto-numbered, with a default of 0.
            Call mySchema.Add( _
            New CALNENIX.API.Core.LongValuePropertyInfo With { _
            .Name = "RoleCodeId", _
            .ColumnName = "ROLE_CODE_ID", _
            .Type = GetType(Long), _
            .PropertyType = PropertyTypeEnum.DataStore, _
            .Caption = "Role Code Id", _
            .Description = "Role Code Id", _
            .IsValueType = True, _
            .IsRequired = True, _
            .Unicode = False, _
            .KeyPosition = 4, _
            .AccessModifier = AccessModifiers.Public, _
            .IsAutoNumbered = True, _
            .DefaultValue = 0, _
            .MinValue = 0, _
            .MaxValue = 999999999999 _
        })

            ' RoleCode is a required Code property typed AppCode, but it is not part of the key.
            Dim roleCodeInfo As New CALNENIX.API.Core.CodePropertyInfo With {.Name = "RoleCode", .ColumnName = "ROLE_CODE", .Type = GetType(CALNENIX.API.Core.AppCode), _
.PropertyType = PropertyTypeEnum.Code, .Caption = "Role Code", .Description = "Role Code", _
.IsValueType = True, _
.IsRequired = True, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public}
            ' These two parameters restrict the valid codes to subsystem USR and type
            ' PROJECT_ROLES.
            roleCodeInfo.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
            roleCodeInfo.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PROJECT_ROLES", False))
            Call mySchema.Add(roleCodeInfo)

            ' ActivityCode is optional, as are ChangedBy and ChangedOn; AddedBy and AddedOn are
            ' required.
            Call mySchema.Add( _
New CALNENIX.API.Core.StringValuePropertyInfo With { _
.Name = "ActivityCode", _
.ColumnName = "ACTIVITY_CODE", _
.Type = GetType(String), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Activity Code", _
.Description = "Activity Code", _
.IsValueType = True, _
.IsRequired = False, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public, _
.MaxLength = 24 _
})
            ' Audit user names allow at most 20 characters, both here and in ChangedBy.
            Call mySchema.Add( _
New CALNENIX.API.Core.StringValuePropertyInfo With {.Name = "AddedBy", _
.ColumnName = "ADDOPER", _
.Type = GetType(String), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Added By", _
.Description = "Added By", _
.IsValueType = True, _
.IsRequired = True, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public, _
.MaxLength = 20})

            ' Now is read when this schema is built, not when each row is created, so CreateNew
            ' sets AddedOn to the time each row is created.
            Call mySchema.Add( _
New CALNENIX.API.Core.DateValuePropertyInfo With {.Name = "AddedOn", _
.ColumnName = "ADDDATE", _
.Type = GetType(Date), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Added On", _
.Description = "Added On", _
.IsValueType = True, _
.IsRequired = True, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public, _
.DefaultValue = Now})
            Call mySchema.Add( _
New CALNENIX.API.Core.StringValuePropertyInfo With {.Name = "ChangedBy", _
.ColumnName = "MODOPER", _
.Type = GetType(String), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Modified By", _
.Description = "Modified By", _
.IsValueType = True, _
.IsRequired = False, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public, _
.MaxLength = 20})

            ' Unlike AddedOn, ChangedOn has no default value.
            Call mySchema.Add( _
New CALNENIX.API.Core.DateValuePropertyInfo With {.Name = "ChangedOn", _
.ColumnName = "MODDATE", _
.Type = GetType(Date), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Modified On", _
.Description = "Modified On", _
.IsValueType = True, _
.IsRequired = False, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public})
            ' ConcurrencyId is required, with a default of 0 and the same 0 to 999999999999 range
            ' as the other Long columns.
            Call mySchema.Add( _
New CALNENIX.API.Core.LongValuePropertyInfo With {.Name = "ConcurrencyId", _
.ColumnName = "CONCURRENCY_ID", _
.Type = GetType(Long), _
.PropertyType = PropertyTypeEnum.DataStore, _
.Caption = "Concurrency Id", _
.Description = "Concurrency Id", _
.IsValueType = True, _
.IsRequired = True, _
.Unicode = False, _
.KeyPosition = 0, _
.AccessModifier = AccessModifiers.Public, _
.DefaultValue = 0, _
.MinValue = 0, _
.MaxValue = 999999999999})

            ' The schema is registered only after every property has been added to it.
            Schemas.Add(mySchema)

		End Sub

		''' <summary>
		''' Returns the item type's property descriptors. A public Shared PropertyDescriptors method
		''' found on that type or a base type (FlattenHierarchy) is invoked with no arguments; if
		''' there is none, TypeDescriptor.GetProperties describes the type directly.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

			Dim myType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProductRateRole))
			Dim myInfo As System.Reflection.MethodInfo = _
				myType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

			If myInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(myType)
			Else
				' Invoking with a Nothing target works because the method was looked up as Static.
				Return DirectCast(myInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class
End Namespace
