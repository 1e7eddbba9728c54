Imports System
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.String
Imports CALNENIX.[Global]
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.DateUtils
Imports CALNENIX.API.Core.ErrorUtils
Imports CALNENIX.API.Core.StringUtils
Imports CALNENIX.Enumerations

Imports CALNENIX.API.Generated

Namespace UserDefinedInfo


<Serializable()> _
Public Class UserDefinedSurveyContractParticipants
	Inherits CALNENIX.API.Core.BusinessObjectCollection
	Implements IUserDefinedSurveyContractParticipants

#Region " Constructors "
	Public Sub New()
	End Sub

	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub


#End Region

#Region " InitializeClass "
	Protected Overrides Sub InitializeClass()
		If (Name.Length = 0) Then
			Name = "UserDefinedSurveyContractParticipants"
		End If
		CALNENIXNamespace = NamespaceEnum.Survey
		_ListInterface = GetType(IUserDefinedSurveyContractParticipants)
		_ListType = App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedSurveyContractParticipant)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub
#End Region

#Region " Default ItemProperty "
	Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyContractParticipant Implements IUserDefinedSurveyContractParticipants.Item
		Get
			If nIndex >= 0 And nIndex < Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedSurveyContractParticipant)
			End If
			Return Nothing
		End Get
	End Property
#End Region
#Region " Fill "
	Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal SurveyId As Long, ByVal ParticipantId As Long) Implements IUserDefinedSurveyContractParticipants.Fill
		Filter.Reset()
		Filter.Add("MasterCustomerId", MasterCustomerId)
		Filter.Add("SubcustomerId", CStr(SubcustomerId))
		Filter.Add("SurveyId", CStr(SurveyId))
		Filter.Add("ParticipantId", CStr(ParticipantId))
		Me.Fill()
	End Sub
#End Region
#Region " Add "
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyContractParticipant) As Integer Implements IUserDefinedSurveyContractParticipants.Add
		MyBase.Add(Item)
		Return (Count - 1)
	End Function

	Public Overridable Overloads Function AddNew() As IUserDefinedSurveyContractParticipant Implements IUserDefinedSurveyContractParticipants.AddNew
		Return Item(Add(CreateNew()))
	End Function

	Public Overloads Function CreateNew() As IUserDefinedSurveyContractParticipant Implements IUserDefinedSurveyContractParticipants.CreateNew
		Dim oItem As IUserDefinedSurveyContractParticipant = CType(MyBase.BaseCreateNew(), IUserDefinedSurveyContractParticipant)
		oItem.AddedOn = Date.Now
		Return oItem
	End Function
#End Region
#Region " Remove "
	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyContractParticipant) Implements IUserDefinedSurveyContractParticipants.Remove
		MyBase.Remove(Item)
	End Sub
#End Region
#Region " InitializeSchema "
	Protected Overrides Sub InitializeSchema()
		Dim EnumProperty As CodePropertyInfo
		Dim StringProperty As StringValuePropertyInfo
		Dim IntegerProperty As IntegerValuePropertyInfo
		Dim DateProperty As DateValuePropertyInfo
		Dim LongProperty As LongValuePropertyInfo

		Dim oSchema As ISchema = New Schema()
		oSchema.Name = _ListInterface.FullName
		oSchema.ItemCaption = "Contract Survey Participant"
		oSchema.TableName = "USR_SURVEY_CONTRACT_PARTICIPANT"
		oSchema.DatabaseObjectType = 0

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "MasterCustomerId"
			.ColumnName = "MASTER_CUSTOMER_ID"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Master Customer Id"
			.Description = "Master Customer Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 12
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		IntegerProperty = New IntegerValuePropertyInfo()
		With IntegerProperty
			.Name = "SubcustomerId"
			.ColumnName = "SUB_CUSTOMER_ID"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Sub Customer Id"
			.Description = "Sub Customer Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999
		End With
		'add the new property to schema
		oSchema.Add(IntegerProperty)

		'create the new properties
		LongProperty = New LongValuePropertyInfo()
		With LongProperty
			.Name = "SurveyId"
			.ColumnName = "SURVEY_ID"
			.Type = GetType(System.Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Survey Id"
			.Description = "Survey Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 3
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		'add the new property to schema
		oSchema.Add(LongProperty)

		'create the new properties
		LongProperty = New LongValuePropertyInfo()
		With LongProperty
			.Name = "ParticipantId"
			.ColumnName = "PARTICIPANT_ID"
			.Type = GetType(System.Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Participant Id"
			.Description = "Participant Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 4
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		'add the new property to schema
		oSchema.Add(LongProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "PartMasterCustomerId"
			.ColumnName = "PART_MASTER_CUSTOMER_ID"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Part Master Customer Id"
			.Description = "Part Master Customer Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 12
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		IntegerProperty = New IntegerValuePropertyInfo()
		With IntegerProperty
			.Name = "PartSubcustomerId"
			.ColumnName = "PART_SUB_CUSTOMER_ID"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Part Sub Customer Id"
			.Description = "Part Sub Customer Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999
		End With
		'add the new property to schema
		oSchema.Add(IntegerProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "ContactName"
			.ColumnName = "CONTACT_NAME"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Contact Name"
			.Description = "Contact Name"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 8000
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "CompanyName"
			.ColumnName = "COMPANY_NAME"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Company Name"
			.Description = "Company Name"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 8000
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "Address"
			.ColumnName = "ADDRESS"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Address"
			.Description = "Address"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 80
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "Email"
			.ColumnName = "EMAIL"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Email"
			.Description = "Email"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 100
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "Phone"
			.ColumnName = "PHONE"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Phone"
			.Description = "Phone"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 8000
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		DateProperty = New DateValuePropertyInfo()
		With DateProperty
			.Name = "ParticipationDate"
			.ColumnName = "PARTICIPATION_DATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Participation Date"
			.Description = "Participation Date"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
		End With
		'add the new property to schema
		oSchema.Add(DateProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "ArbitraryId"
			.ColumnName = "ARBITRARY_ID"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Arbitrary Id"
			.Description = "Arbitrary Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 8000
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		DateProperty = New DateValuePropertyInfo()
		With DateProperty
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = Date.Now
		End With
		'add the new property to schema
		oSchema.Add(DateProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Modified By"
			.Description = "Modified By"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		DateProperty = New DateValuePropertyInfo()
		With DateProperty
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
		End With
		'add the new property to schema
		oSchema.Add(DateProperty)

		'create the new properties
		LongProperty = New LongValuePropertyInfo()
		With LongProperty
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(System.Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		'add the new property to schema
		oSchema.Add(LongProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "AddressCity"
			.ColumnName = "ADDRESS_CITY"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "City"
			.Description = "City"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 40
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		'create the new properties
		EnumProperty = New CodePropertyInfo()
		With EnumProperty
			.Name = "AddressState"
			.ColumnName = "ADDRESS_STATE"
			.Type = GetType(CALNENIX.API.Core.StateCode)
			.PropertyType = PropertyTypeEnum.CodeProperty
			.Caption = "State"
			.Description = "State"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
		End With
		'add the new property to schema
		oSchema.Add(EnumProperty)

		'create the new properties
		StringProperty = New StringValuePropertyInfo()
		With StringProperty
			.Name = "AddressZip"
			.ColumnName = "ADDRESS_ZIP"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Zip"
			.Description = "Zip"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 15
		End With
		'add the new property to schema
		oSchema.Add(StringProperty)

		Schemas.Add(oSchema)
	End Sub
#End Region
#Region " PropertyDescriptors "
	Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim oType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedSurveyContractParticipant))
		Dim oMethodInfo As MethodInfo
		oMethodInfo = oType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
		If oMethodInfo Is Nothing Then
			Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
		End If
		Return CType(oMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
	End Function
#End Region

End Class


End Namespace
