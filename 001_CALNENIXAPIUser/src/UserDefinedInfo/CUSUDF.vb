' Defines two data-layer classes. UserDefinedOppDeliverable is a business object whose typed
' properties read and write named fields through the base Getter and Setter. Its string properties
' show and set code-valued fields by their code text. UserDefinedOppNotes is a collection of
' IUserDefinedOppNote items: InitializeClass resolves its list and item types from interfaces
' through App, and InitializeSchema maps note properties to columns of USR_OPP_NOTE with a
' four-part key. Fill narrows the collection's filter to that key before loading, and AddNew
' chains CreateNew, Add and Item to return a fresh note already placed in the list.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Reflection

Imports CALNENIX.Shared
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region " UserDefinedOppDeliverable Class "

	''' <summary>
	''' Typed view over fields kept by BusinessObject: each getter converts the Object returned by
	''' Getter with CStr, CInt, CLng, CDate or DirectCast, as Option Strict requires, and each
	''' setter hands the value to Setter under the same field name.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedOppDeliverable : Inherits BusinessObject
		Implements IUserDefinedOppDeliverable

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Every constructor only forwards to the matching BusinessObject constructor; this
		''' overload passes Nothing as the row, so the object starts with a container but no backing
		''' DataRow.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' Deserialization constructor; the base rebuilds the object's state from the
		''' SerializationInfo it receives.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region
#Region " IUserDefinedOppDeliverable Implementation "

#Region " Property Implementation "

		Public Overridable Property MasterCustomerId() As String Implements IUserDefinedOppDeliverable.MasterCustomerId
			Get
				Return CStr(Getter("MasterCustomerId"))
			End Get
			Set(ByVal Value As String)
				Setter("MasterCustomerId", Value)
			End Set
		End Property
		Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedOppDeliverable.SubcustomerId
			Get
				Return CInt(Getter("SubcustomerId"))
			End Get
			Set(ByVal Value As Integer)
				Setter("SubcustomerId", Value)
			End Set
		End Property
		Public Overridable Property OpportunityId() As Long Implements IUserDefinedOppDeliverable.OpportunityId
			Get
				Return CLng(Getter("OpportunityId"))
			End Get
			Set(ByVal Value As Long)
				Setter("OpportunityId", Value)
			End Set
		End Property
		Public Overridable Property DeliverableId() As Long Implements IUserDefinedOppDeliverable.DeliverableId
			Get
				Return CLng(Getter("DeliverableId"))
			End Get
			Set(ByVal Value As Long)
				Setter("DeliverableId", Value)
			End Set
		End Property
		''' <summary>
		''' Holds the code object itself; DeliverableTypeString reads and writes the same
		''' "DeliverableType" field as text.
		''' </summary>
		Public Overridable Property DeliverableType() As ICode Implements IUserDefinedOppDeliverable.DeliverableType
			Get
				Return DirectCast(Getter("DeliverableType"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("DeliverableType", Value)
			End Set
		End Property
		Public Overridable Property DeliverableTypeString() As String Implements IUserDefinedOppDeliverable.DeliverableTypeString
			Get
				' Reads the field directly and maps an empty value to String.Empty, so callers get
				' a string without a null check.
				Dim oValue As ICode = DirectCast(Getter("DeliverableType"), ICode)
				If oValue Is Nothing Then Return String.Empty Else Return oValue.Code
			End Get
			Set(ByVal Value As String)
				' DeliverableType.List here is called on the property's current ICode value, so
				' the field must already hold a code object; the list entry for Value is turned
				' into a code object and stored back through the DeliverableType setter.
				Me.DeliverableType = DeliverableType.List(Value).ToCodeObject
			End Set
		End Property
		Public Overridable Property ReceivedDate() As Date Implements IUserDefinedOppDeliverable.ReceivedDate
			Get
				Return CDate(Getter("ReceivedDate"))
			End Get
			Set(ByVal Value As Date)
				Setter("ReceivedDate", Value)
			End Set
		End Property
		Public Overridable Property DueDate() As Date Implements IUserDefinedOppDeliverable.DueDate
			Get
				Return CDate(Getter("DueDate"))
			End Get
			Set(ByVal Value As Date)
				Setter("DueDate", Value)
			End Set
		End Property
		Public Overridable Property DeliveredDate() As Date Implements IUserDefinedOppDeliverable.DeliveredDate
			Get
				Return CDate(Getter("DeliveredDate"))
			End Get
			Set(ByVal Value As Date)
				Setter("DeliveredDate", Value)
			End Set
		End Property
		Public Overridable Property Comments() As String Implements IUserDefinedOppDeliverable.Comments
			Get
				Return CStr(Getter("Comments"))
			End Get
			Set(ByVal Value As String)
				Setter("Comments", Value)
			End Set
		End Property
		Public Overridable Property AddedBy() As String Implements IUserDefinedOppDeliverable.AddedBy
			Get
				Return CStr(Getter("AddedBy"))
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property
		Public Overridable Property AddedOn() As Date Implements IUserDefinedOppDeliverable.AddedOn
			Get
				Return CDate(Getter("AddedOn"))
			End Get
			Set(ByVal Value As Date)
				Setter("AddedOn", Value)
			End Set
		End Property
		Public Overridable Property ChangedBy() As String Implements IUserDefinedOppDeliverable.ChangedBy
			Get
				Return CStr(Getter("ChangedBy"))
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property
		Public Overridable Property ChangedOn() As Date Implements IUserDefinedOppDeliverable.ChangedOn
			Get
				Return CDate(Getter("ChangedOn"))
			End Get
			Set(ByVal Value As Date)
				Setter("ChangedOn", Value)
			End Set
		End Property
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOppDeliverable.ConcurrencyId
			Get
				Return CLng(Getter("ConcurrencyId"))
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property
		''' <summary>
		''' Second code-valued field, paired with DeliverableSourceString in the same way as
		''' DeliverableType and DeliverableTypeString.
		''' </summary>
		Public Overridable Property DeliverableSource() As ICode Implements IUserDefinedOppDeliverable.DeliverableSource
			Get
				Return DirectCast(Getter("DeliverableSource"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("DeliverableSource", Value)
			End Set
		End Property
		Public Overridable Property DeliverableSourceString() As String Implements IUserDefinedOppDeliverable.DeliverableSourceString
			Get
				Dim oValue As ICode = DirectCast(Getter("DeliverableSource"), ICode)
				If oValue Is Nothing Then Return String.Empty Else Return oValue.Code
			End Get
			Set(ByVal Value As String)
				' As with DeliverableTypeString, the lookup goes through the current
				' DeliverableSource code object, which must not be Nothing when this setter runs.
				Me.DeliverableSource = DeliverableSource.List(Value).ToCodeObject
			End Set
		End Property
#End Region
#End Region

	End Class

#End Region
#Region " UserDefinedOppNotes Class "

	''' <summary>
	''' Collection of notes stored in USR_OPP_NOTE; its item and list types come from App at run
	''' time rather than being fixed in this class.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedOppNotes : Inherits BusinessObjectCollection
		Implements IUserDefinedOppNotes

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Public Sub New(ByVal info As SerializationInfo, ByVal Context As StreamingContext)
			MyBase.New(info, Context)
		End Sub

		''' <summary>
		''' Name is set only when empty, so a name passed through the (Name, ParentObject)
		''' constructor is kept. The interface fields set here must be assigned before
		''' InitializeSchema runs, since that method names the schema from _ListInterface.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedOppNotes"
			Me.CALNENIXNamespace = NamespaceEnum.DomainLayer
			Me._ListInterface = GetType(IUserDefinedOppNotes)
			Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedOppNote)
			Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub

#End Region
#Region " IUserDefinedOppNotes Implementation "

		''' <summary>
		''' Shadows the base Item with a typed version; an index below 0 or at or past Count returns
		''' Nothing instead of throwing.
		''' </summary>
		Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppNote Implements IUserDefinedOppNotes.Item
			Get
				If (nIndex >= 0 And nIndex < Me.Items.Count) Then
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedOppNote)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Loads the notes matching all four key parts, which together select a single note.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String _
		, ByVal SubcustomerId As Integer _
		, ByVal OpportunityId As Long _
		, ByVal NoteId As Long _
		) Implements IUserDefinedOppNotes.Fill
			' Reset clears criteria left by an earlier Fill, so they don't narrow this load.
			Me.Filter.Reset()
			Me.Filter.Add("MasterCustomerId", MasterCustomerId)
			' Numeric keys are passed as text, e.g. SubcustomerId 7 becomes "7" and OpportunityId
			' 1234 becomes "1234".
			Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Me.Filter.Add("OpportunityId", CStr(OpportunityId))
			Me.Filter.Add("NoteId", CStr(NoteId))
			Me.Fill()
		End Sub

		''' <summary>
		''' Returns Count - 1, the index of the new item when the base appends it at the end: with
		''' three items already present, the result is 3.
		''' </summary>
		Public Overridable Shadows Function Add(ByVal Item As IUserDefinedOppNote) As Integer Implements IUserDefinedOppNotes.Add
			MyBase.Add(Item)
			Return Count - 1
		End Function

		Public Overridable Shadows Function AddNew() As IUserDefinedOppNote Implements IUserDefinedOppNotes.AddNew
			' CreateNew builds the note, Add appends it and returns its index, and Item reads it
			' back as IUserDefinedOppNote.
			Return Me.Item(Me.Add(CreateNew()))
		End Function

		Public Shadows Function CreateNew() As IUserDefinedOppNote Implements IUserDefinedOppNotes.CreateNew
			' The note is built but not yet in the collection; only AddNew or an explicit Add puts
			' it there.
			Dim oItem As IUserDefinedOppNote = CType(MyBase.BaseCreateNew(), IUserDefinedOppNote)
			oItem.AddedOn = Date.Now
			Return oItem
		End Function

		Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedOppNote) Implements IUserDefinedOppNotes.Remove
			MyBase.Remove(Item)
		End Sub

#End Region
#Region " Schema Definition "

		''' <summary>
		''' Builds one schema for the list. KeyPosition 1 to 4 order the parts of the composite key
		''' and 0 marks non-key columns. IsRequired, MaxLength and the Min/Max ranges set the limits
		''' each value must keep.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim oSchema As ISchema = New Schema()
			oSchema.Name = _ListInterface.FullName
			oSchema.ItemCaption = "Opp Note"
			oSchema.TableName = "USR_OPP_NOTE"
			oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim oPropertyInfo As StringValuePropertyInfo

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.Internal
				' The column holds at most 12 characters of non-Unicode text.
				.MaxLength = 12
			End With
			oSchema.Add(oPropertyInfo)

			Dim oIntegerPropertyInfo As IntegerValuePropertyInfo

			oIntegerPropertyInfo = New IntegerValuePropertyInfo
			With oIntegerPropertyInfo
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.Internal
				.DefaultValue = 0
				.MinValue = 0
				' Sub customer values are limited to 0 through 999, with 0 as the default.
				.MaxValue = 999
			End With
			oSchema.Add(oIntegerPropertyInfo)

			Dim oLongPropertyInfo As LongValuePropertyInfo

			oLongPropertyInfo = New LongValuePropertyInfo
			With oLongPropertyInfo
				.Name = "OpportunityId"
				.ColumnName = "OPPORTUNITY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Opportunity Id"
				.Description = "Opportunity Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.Internal
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oLongPropertyInfo)

			oLongPropertyInfo = New LongValuePropertyInfo
			With oLongPropertyInfo
				.Name = "NoteId"
				.ColumnName = "NOTE_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Note Id"
				.Description = "Note Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = AccessModifiers.Internal
				' Only this key part is auto-numbered; callers supply the first three key values
				' and the fourth is generated.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oLongPropertyInfo)

			Dim oCodePropertyInfo As CodePropertyInfo

			oCodePropertyInfo = New CodePropertyInfo
			With oCodePropertyInfo
				.Name = "CommentTypeCode"
				.ColumnName = "COMMENT_TYPE_CODE"
				.Type = GetType(AppCode)
				' Code property rather than data property: its values come from a code list
				' instead of free text.
				.PropertyType = PropertyTypeEnum.CodeProperty
				.Caption = "Comment Type Code"
				.Description = "Comment Type Code"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Internal
				' These parameters choose the code list, subsystem "CUS" and type "COMMENT_TYPE",
				' that COMMENT_TYPE_CODE values are drawn from.
				.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
				.Parameters.Add(New CodeParameter("Type", "COMMENT_TYPE", False))
			End With
			oSchema.Add(oCodePropertyInfo)

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "OppComments"
				.ColumnName = "OPP_COMMENTS"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Comments"
				.Description = "Comments"
				.IsValueType = True
				.IsRequired = False
				' The only Unicode column in the schema and the only string column with no
				' MaxLength, so comment text isn't cut to a fixed size here.
				.Unicode = True
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Internal
			End With
			oSchema.Add(oPropertyInfo)

			Dim oDatePropertyInfo As DateValuePropertyInfo

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' The adding user is required and limited to 20 characters; the matching
				' modifying-user column below is optional with the same limit.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Internal
				.MaxLength = 20
			End With
			oSchema.Add(oPropertyInfo)

			oDatePropertyInfo = New DateValuePropertyInfo
			With oDatePropertyInfo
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
				.AccessModifier = AccessModifiers.Internal
				' Date.Now is read when InitializeSchema runs, not when a row is added, so
				' CreateNew sets AddedOn to the time each row is created.
				.DefaultValue = Date.Now
			End With
			oSchema.Add(oDatePropertyInfo)

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Internal
				.MaxLength = 20
			End With
			oSchema.Add(oPropertyInfo)

			oDatePropertyInfo = New DateValuePropertyInfo
			With oDatePropertyInfo
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				' ChangedOn is optional and has no default, unlike AddedOn, so new notes carry no
				' change time until one is set.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Internal
			End With
			oSchema.Add(oDatePropertyInfo)

			oLongPropertyInfo = New LongValuePropertyInfo
			With oLongPropertyInfo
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
				.AccessModifier = AccessModifiers.Internal
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oLongPropertyInfo)

			' The schema takes effect for the collection only once it is added to Schemas.
			Schemas.Add(oSchema)

		End Sub

#End Region

		''' <summary>
		''' Shared, so property descriptors for notes can be had without a collection instance.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim oPDCMethod As MethodInfo
			Dim APIType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedOppNote))
			' Looks up a public shared PropertyDescriptors on the resolved item type;
			' FlattenHierarchy lets it find one declared on a base class.
			oPDCMethod = APIType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
			If oPDCMethod Is Nothing Then
				' If the item type has no such method, the descriptors come from standard
				' TypeDescriptor reflection over that type.
				Return TypeDescriptor.GetProperties(APIType)
			Else
				' Invoke passes no target and no arguments, so the method found must be shared and
				' parameterless, and its result must be a PropertyDescriptorCollection or the
				' DirectCast fails.
				Return DirectCast(oPDCMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function
	End Class


#End Region
End Namespace
