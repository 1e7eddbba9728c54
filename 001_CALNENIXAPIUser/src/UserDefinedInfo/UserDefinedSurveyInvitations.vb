' Loads and holds survey-invitation rows, and declares the schema that maps each item property
' name to its USR_SURVEY_INVITATION column, type, range and key position. InitializeClass resolves
' the list and item types from their interfaces through CALNENIX.Global.App, and InitializeSchema
' depends on that because it names the schema after the list interface. Fill builds a filter from
' the three key columns (MasterCustomerId, SubcustomerId, InvitationId) and then runs the base
' Fill. CreateNew stamps AddedOn on a new item, and AddNew appends that item and returns it.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace UserDefinedInfo

#Region " UserDefinedSurveyInvitations "
    ''' <remarks>This code was generated from the following table(s): USR_SURVEY_INVITATION</remarks>
	<Serializable()> _
	Public Class UserDefinedSurveyInvitations

        Inherits Core.BusinessObjectCollection
	
		Implements IUserDefinedSurveyInvitations

#Region " Constructors "

		Public Sub New ()
			MyBase.New()
        End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
        End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			' Names the collection and attaches it to a parent object, and InitializeClass keeps
			' any non-empty name given here.
			MyBase.New(Name, ParentObject)
        End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' This is the deserialization constructor, and the base class restores all of the
            ' state.
            MyBase.New(info, context)
        End Sub
		
		Protected Overrides Sub InitializeClass()
			' Falls back to the class name only when no name was supplied, so a name given to the
			' (Name, ParentObject) constructor survives.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyInvitations"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR
			
			' The concrete list type comes from the interface through GetAPITypeForInterface
			' instead of being named directly, so whatever type that call maps to
			' IUserDefinedSurveyInvitations is used.
			_ListInterface = GetType(IUserDefinedSurveyInvitations)
			_ListType = CALNENIX.Global.App.GetAPITypeForInterface(_ListInterface)
			
			_ItemInterface = GetType(IUserDefinedSurveyInvitation)
			' Same lookup for the item type, which PropertyDescriptors below also uses.
			_ItemType = CALNENIX.Global.App.GetAPITypeForInterface(_ItemInterface)	
        End Sub
	
#End Region
		
#Region " Code "

        Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyInvitation Implements IUserDefinedSurveyInvitations.Item
            Get
                ' Any out-of-range index, including a negative one, returns Nothing instead of
                ' throwing; for example, with 3 items, index 3 gives Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSurveyInvitation)
                Else
                    Return Nothing
                End If
            End Get
        End Property


        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal InvitationId As Integer) Implements IUserDefinedSurveyInvitations.Fill
            ' Reset runs first so the filter holds only the three key conditions added below.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' Integer keys are converted with CStr before they are added, so a SubcustomerId of 0
            ' is added as "0".
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            Filter.Add("InvitationId", CStr(InvitationId))
            ' The three values cover key positions 1 to 3 from InitializeSchema, so the
            ' parameterless Fill searches by the full key.
            Fill()
        End Sub

		Public Overridable Function Add (ByVal Item As IUserDefinedSurveyInvitation) As Integer Implements IUserDefinedSurveyInvitations.Add
			MyBase.Add(Item)
            ' Reports the last position after the add; for example, adding to a collection of 2
            ' items returns 2, and AddNew uses this index to read the item back.
            Return Count - 1
        End Function
		
		Public Overridable Overloads Function AddNew () As IUserDefinedSurveyInvitation Implements IUserDefinedSurveyInvitations.AddNew
			' Creates an item, appends it, and returns it through Item, so the caller receives the
			' instance as the collection holds it.
			Return Item(Add(CreateNew))
        End Function
		
		Public Shadows Function CreateNew () As IUserDefinedSurveyInvitation Implements IUserDefinedSurveyInvitations.CreateNew
			' Shadows the base CreateNew so callers receive the typed interface, and the object
			' itself comes from BaseCreateNew.
			Dim NewItem As IUserDefinedSurveyInvitation = DirectCast(MyBase.BaseCreateNew, IUserDefinedSurveyInvitation)
			' CreateNew does not call Add, so only AddNew both creates and appends an item.
			NewItem.AddedOn = Date.Now
			Return NewItem
        End Function
		
		Public Overridable Overloads Sub Remove (ByVal Item As IUserDefinedSurveyInvitation) Implements IUserDefinedSurveyInvitations.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region " Schema "
	
		Protected Overrides Sub InitializeSchema()
			' A single Schema describes the whole table, and each property info below ties a
			' property Name (the key that Getter and Setter use) to its ColumnName.
			Dim s As Core.ISchema = New Core.Schema
			
			' Reads _ListInterface, so InitializeClass must already have set it or this line
			' fails.
			s.Name = _ListInterface.FullName
			s.ItemCaption = "Survey Invitation"
			s.TableName = "USR_SURVEY_INVITATION"
			s.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Base
			
			Dim pi1 As Core.StringValuePropertyInfo
			pi1 = New Core.StringValuePropertyInfo
			With pi1
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.MaxLength = 12
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' Only the first three entries have key positions (1, 2 and 3), which together
				' form the composite key; every other entry uses 0 for a non-key column.
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi1)
			
			Dim pi2 As Core.IntegerValuePropertyInfo
			pi2 = New Core.IntegerValuePropertyInfo
			With pi2
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				' Integer ranges bound the accepted values; for example, SubcustomerId accepts 0
				' through 999 and defaults to 0.
				.MinValue = 0
				.MaxValue = 999
				.DefaultValue = 0
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi2)
			
			Dim pi3 As Core.IntegerValuePropertyInfo
			pi3 = New Core.IntegerValuePropertyInfo
			With pi3
				.Name = "InvitationId"
				.ColumnName = "INVITATION_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Invitation Id"
				.Description = "Invitation Id"
				.MinValue = -999999999
				.MaxValue = 999999999
				.IsValueType = True
				.IsRequired = True
				' The only auto-numbered column, and its range allows negatives down to
				' -999999999.
				.IsAutoNumbered = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi3)
			
			Dim pi4 As Core.StringValuePropertyInfo
			pi4 = New Core.StringValuePropertyInfo
			With pi4
				.Name = "ContactMasterCustomerId"
				.ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Contact Master Customer Id"
				.Description = "Contact Master Customer Id"
				.MaxLength = 12
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi4)
			
			Dim pi5 As Core.IntegerValuePropertyInfo
			pi5 = New Core.IntegerValuePropertyInfo
			With pi5
				.Name = "ContactSubcustomerId"
				.ColumnName = "CONTACT_SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Contact Sub Customer Id"
				.Description = "Contact Sub Customer Id"
				.MinValue = 0
				.MaxValue = 999
				.DefaultValue = 0
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi5)
			
			Dim pi6 As Core.CodePropertyInfo
			pi6 = New Core.CodePropertyInfo
			With pi6
				.Name = "SurveyCode"
				.ColumnName = "SURVEY_CODE"
				.Type = GetType(Core.AppCode)
				' Code columns store an AppCode, and the Subsystem and Type parameters attached
				' below (USR and SURVEY_CODE) qualify the code lookup.
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
				.Caption = "Survey Code"
				.Description = "Survey Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
				.Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New Core.CodeParameter("Type", "SURVEY_CODE", False))
			End With
            s.Add(pi6)
			
			Dim pi7 As Core.DateValuePropertyInfo
			pi7 = New Core.DateValuePropertyInfo
			With pi7
				.Name = "InviteDate"
				.ColumnName = "INVITE_DATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Invite Date"
				.Description = "Invite Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi7)
			
			Dim pi8 As Core.StringValuePropertyInfo
			pi8 = New Core.StringValuePropertyInfo
			With pi8
				.Name = "ContactName"
				.ColumnName = "CONTACT_NAME"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Contact Name"
				.Description = "Contact Name"
				' Allows up to 8000 non-Unicode characters, compared with 12 for the customer id
				' columns.
				.MaxLength = 8000
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi8)
			
			Dim pi9 As Core.StringValuePropertyInfo
			pi9 = New Core.StringValuePropertyInfo
			With pi9
				.Name = "AddedBy"
				' The audit fields map to ADDOPER, ADDDATE, MODOPER and MODDATE, and of these only
				' AddedBy and AddedOn are required.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Added By"
				.Description = "Added By"
				.MaxLength = 20
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi9)
			
			Dim pi10 As Core.DateValuePropertyInfo
			pi10 = New Core.DateValuePropertyInfo
			With pi10
				.Name = "EndDate"
				.ColumnName = "END_DATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "End Date"
				.Description = "End Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi10)
			
			Dim pi11 As Core.DateValuePropertyInfo
			pi11 = New Core.DateValuePropertyInfo
			With pi11
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
				' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
				' time each row is created.
				.DefaultValue = Date.Now
			End With
            s.Add(pi11)
			
			Dim pi12 As Core.StringValuePropertyInfo
			pi12 = New Core.StringValuePropertyInfo
			With pi12
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Modified By"
				.Description = "Modified By"
				.MaxLength = 20
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi12)
			
			Dim pi13 As Core.DateValuePropertyInfo
			pi13 = New Core.DateValuePropertyInfo
			With pi13
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi13)
			
			Dim pi14 As Core.LongValuePropertyInfo
			pi14 = New Core.LongValuePropertyInfo
			With pi14
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.MinValue = 0L
				' The L suffix makes these Long literals, which is needed because 999999999999 is
				' beyond the Integer range.
				.MaxValue = 999999999999L
				.DefaultValue = 0
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
			End With
            s.Add(pi14)
			
			' Registers the schema with the collection only after all fourteen property infos have
			' been added.
			Schemas.Add(s)
		End Sub
		
		''' <summary>
		''' Shadows the base shared method and forwards to the concrete item type: it returns that
		''' type's own static PropertyDescriptors when one exists, and otherwise returns
		''' TypeDescriptor's view of the type's properties.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim BaseType As Type
			Dim MethodInfo As System.Reflection.MethodInfo
			BaseType = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedSurveyInvitation))
			' FlattenHierarchy also finds a public static PropertyDescriptors that is declared on
			' a base class of the item type.
			MethodInfo = BaseType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)

			If MethodInfo Is Nothing Then
				Return TypeDescriptor.GetProperties(BaseType)
			Else
				' Invoked with no target because the method is static, and with no arguments.
				Return CType(MethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function
		
#End Region
		
    End Class
#End Region

End Namespace
