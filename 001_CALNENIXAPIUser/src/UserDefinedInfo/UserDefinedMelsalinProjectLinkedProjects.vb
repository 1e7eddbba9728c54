' Holds and loads the set of project-to-project link rows, each an
' IUserDefinedMelsalinProjectLinkedProject. InitializeClass fixes the collection's name and
' resolves the concrete list and item types from their interfaces. InitializeSchema describes how
' each item property maps to a column, with ProjectId and LinkedProjectId as the two key parts.
' Fill narrows loading to one key pair through Filter, and new items come from CreateNew, which
' stamps AddedOn, before Add appends them. PropertyDescriptors exposes the item type's descriptors
' without needing an instance.
Option Strict Off
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedMelsalinProjectLinkedProjects
		Inherits BusinessObjectCollection
		Implements IUserDefinedMelsalinProjectLinkedProjects



#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.new(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		Protected Overrides Sub InitializeClass()
			' A non-empty Name is left as it is; only an empty one is replaced by the class name.
			If Name.Length = 0 Then Name = "UserDefinedMelsalinProjectLinkedProjects"
			CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedMelsalinProjectLinkedProjects)
			' The concrete types are looked up from the interfaces through App rather than named
			' directly, so _ListType and _ItemType are whatever types App returns for those
			' interfaces.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMelsalinProjectLinkedProject)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub
#End Region

#Region " Properties "
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectLinkedProject Implements IUserDefinedMelsalinProjectLinkedProjects.Item
			Get
				' An index outside 0 to Count - 1 returns Nothing instead of raising an error;
				' with three items, both nIndex 3 and nIndex -1 give Nothing.
				If (nIndex >= 0 And nIndex < Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectLinkedProject)
				Else
					Return Nothing
				End If
			End Get

		End Property

#End Region

		''--------------------------------------------------------------------------------
		''	These are the collection's methods
		''--------------------------------------------------------------------------------

#Region " Methods "

		Public Overridable Overloads Sub Fill( _
			ByVal ProjectId As Long, _
			ByVal LinkedProjectId As Long _
			) Implements IUserDefinedMelsalinProjectLinkedProjects.Fill

			' Reset drops criteria left from any earlier call, so the load below is limited to
			' exactly this ProjectId and LinkedProjectId pair; the Long keys are passed as text,
			' for example 42 becomes "42".
			Filter.Reset()
			Filter.Add("ProjectId", CStr(ProjectId))
			Filter.Add("LinkedProjectId", CStr(LinkedProjectId))

			' Calls the parameterless Fill overload, which runs with the Filter just built.
			Fill()

		End Sub


		Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectLinkedProject) As Integer Implements IUserDefinedMelsalinProjectLinkedProjects.Add

			MyBase.Add((Item))

			' The new item's index is reported as Count - 1, the last position; adding to an empty
			' collection returns 0, which AddNew relies on to fetch the item back.
			Return Count - 1

		End Function


		Public Overridable Function AddNew() As IUserDefinedMelsalinProjectLinkedProject Implements IUserDefinedMelsalinProjectLinkedProjects.AddNew

			' Creates an item with AddedOn stamped, appends it, then reads it back through Item at
			' the index Add returned.
			Return Item(Add(CreateNew()))

		End Function


		Public Function CreateNew() As IUserDefinedMelsalinProjectLinkedProject Implements IUserDefinedMelsalinProjectLinkedProjects.CreateNew

			Dim newItem As IUserDefinedMelsalinProjectLinkedProject = MyBase.BaseCreateNew()
			' AddedOn is set to the current time here for each new item, replacing the schema
			' default on that item.
			newItem.AddedOn = Date.Now
			Return newItem

		End Function


		Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectLinkedProject) Implements IUserDefinedMelsalinProjectLinkedProjects.Remove

			MyBase.Remove(Item)

		End Sub

#End Region

#Region " Schema "
		''' <summary>
		''' Builds the single schema for this collection. Each property info ties a property Name
		''' used by the item's Getter and Setter to a column, along with its type, requirement and
		''' range rules. The finished schema is then registered through Schemas.Add.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim schema As ISchema = New Schema
			Dim codeProp As CodePropertyInfo
			Dim strProp As StringValuePropertyInfo
			Dim datProp As DateValuePropertyInfo
			Dim lngProp As LongValuePropertyInfo

			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "Project Linked Projects"
			schema.TableName = "USR_MELSALIN_PROJECT_LINKED_PROJECT"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

          lngProp = New LongValuePropertyInfo
          With lngProp
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1 here and 2 on LinkedProjectId make the two ids together the key;
            ' properties with KeyPosition 0 are not part of it.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.ReadWritable
            .DefaultValue = 0
            ' Valid values run from 0 to 999999999999, and 0 is also the default.
            .MinValue = 0
            .MaxValue = 999999999999
          End With
          schema.Add(lngProp)

          lngProp = New LongValuePropertyInfo
          With lngProp
            .Name = "LinkedProjectId"
            .ColumnName = "LINKED_PROJECT_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Linked Project Id"
            .Description = "Linked Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.ReadWritable
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
          End With
          schema.Add(lngProp)

          codeProp = New CodePropertyInfo
          With codeProp
            .Name = "LinkType"
            .ColumnName = "LINK_TYPE"
            .Type = GetType(AppCode)
            ' LinkType is a code property, so its value is a code object of type AppCode; the two
            ' parameters below choose its code list by Subsystem USR and Type PROJECT_LINK_TYPES.
            .PropertyType = PropertyTypeEnum.CodeProperty
            .Caption = "Link Type"
            .Description = "Link Type"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
            .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            .Parameters.Add(New CodeParameter("Type", "PROJECT_LINK_TYPES", False))
          End With
          schema.Add(codeProp)

          strProp = New StringValuePropertyInfo
          With strProp
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
            ' AddedBy here and ChangedBy below each hold at most 20 characters.
            .MaxLength = 20
          End With
          schema.Add(strProp)

          datProp = New DateValuePropertyInfo
          With datProp
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
            ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
            ' time each record is created.
            .DefaultValue = Date.Now
          End With
          schema.Add(datProp)

          strProp = New StringValuePropertyInfo
          With strProp
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' ChangedBy and ChangedOn, unlike AddedBy and AddedOn, are not required, so a row that
            ' has never been modified may leave them empty.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
            .MaxLength = 20
          End With
          schema.Add(strProp)

          datProp = New DateValuePropertyInfo
          With datProp
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
          End With
          schema.Add(datProp)

          lngProp = New LongValuePropertyInfo
          With lngProp
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWritable
            ' ConcurrencyId starts at 0 and shares the same 0 to 999999999999 range as the two key
            ' columns.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
          End With
          schema.Add(lngProp)

			' Nothing is registered until this final call, so the schema is added only once it
			' holds all eight property infos.
			Schemas.Add(schema)
		End Sub
#End Region

#Region "Primary Key PropertyDescriptors"

    ''' <summary>
    ''' Shared, so it needs no collection instance. It resolves the concrete item type App returns
    ''' for the item interface, then looks for a public static PropertyDescriptors method on it,
    ''' including one inherited from a base class through FlattenHierarchy.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

      Dim apiType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectLinkedProject))
      Dim method As System.Reflection.MethodInfo = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)

      'Use TypeDescriptor.GetProperties() if the item type does not provide the method
      If method Is Nothing Then Return TypeDescriptor.GetProperties(apiType)
      ' Invoked with Nothing as the target and no arguments because the method found is static;
      ' its result is cast to PropertyDescriptorCollection.
      Return DirectCast(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End Function

#End Region

  End Class

End Namespace
