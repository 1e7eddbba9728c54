' Defines a collection and its row object for SIR membership terms, stored in the
' USR_SIR_MEMBERSHIP_TERMS table. When the collection initializes, it records its list and item
' interfaces and resolves the concrete types for them through [Global].App.GetAPITypeForInterface.
' It then builds a schema that maps each property to a column, with its type, caption, required
' flag, limits and defaults. The item class keeps no fields of its own: each property reads and
' writes through the base Getter and Setter, keyed by the same names the schema registers. New
' items come from CreateNew, which stamps AddedOn; AddNew then appends that item and returns it.
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	''' <summary>
	''' Typed wrapper over BusinessObjectCollection. Every member casts between
	''' IUserDefinedSirMembershipTerms and IBusinessObject and leaves storage to the base class.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirMembershipTermes			
		Inherits BusinessObjectCollection	
		
		Implements IUserDefinedSirMembershipTermes
		
	
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, _
		  ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal Context As StreamingContext)
			MyBase.new(info, context)
		End Sub
			
		''' <summary>
		''' Only an empty Name is replaced, so a name that is already set is kept. Item and list
		''' types are looked up from their interfaces, not named directly, so the application's
		''' interface-to-type mapping decides which classes get built. InitializeSchema reads
		''' _ListInterface.FullName, so it depends on this method having run first; otherwise
		''' _ListInterface is Nothing and that read throws.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirMembershipTermes"
			
			CALNENIXNamespace = NamespaceEnum.User
			
			_ListInterface = GetType(IUserDefinedSirMembershipTermes)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			
			_ItemInterface = GetType(IUserDefinedSirMembershipTerms)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub
			
		''' <summary>
		''' An out-of-range index returns Nothing instead of throwing. With three items, indexes 0
		''' to 2 return items, while -1 or 3 return Nothing. Because And does not short-circuit,
		''' both comparisons are always evaluated, which is harmless here.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMembershipTerms Implements IUserDefinedSirMembershipTermes.Item		
			Get
				If ((nIndex >= 0) And _
					(nIndex < Items.Count)) Then		
					Return CType(MyBase.Item(nIndex), IUserDefinedSirMembershipTerms)
				Else
					Return Nothing
				End If
			End Get
		End Property
		
		''' <summary>
		''' The returned index is Count - 1, read after the base Add. For example, with two items
		''' already present, the count becomes 3 and the method returns 2, the last position.
		''' </summary>
		Public Overridable Function Add(ByVal Item As IUserDefinedSirMembershipTerms) As Integer Implements IUserDefinedSirMembershipTermes.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function

		''' <summary>
		''' Chains three steps: CreateNew builds and stamps the item, Add appends it and returns its
		''' index, and Item fetches that same object back as the result.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedSirMembershipTerms Implements IUserDefinedSirMembershipTermes.AddNew
			Return Item(Add(CreateNew))
		End Function
		
		''' <summary>
		''' The base class builds the item from the resolved item type. AddedOn is set to the
		''' current time here, per item. The new item is not added to the collection; callers use
		''' Add, or AddNew, for that.
		''' </summary>
		Public Function CreateNew() As IUserDefinedSirMembershipTerms Implements IUserDefinedSirMembershipTermes.CreateNew
			Dim newItem As IUserDefinedSirMembershipTerms = CType(MyBase.BaseCreateNew, IUserDefinedSirMembershipTerms)
			newItem.AddedOn = DateTime.Now
			Return newItem
		End Function		
		
		Public Overridable Sub Remove(ByVal Item As IUserDefinedSirMembershipTerms) Implements IUserDefinedSirMembershipTermes.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub
	
		''' <summary>
		''' Builds a single table schema with one entry per item property, added in the order below.
		''' Every entry has KeyPosition 0. Only AddedBy, AddedOn and ConcurrencyId are marked
		''' required. Date entries other than AddedOn set no DefaultValue.
		''' </summary>
		Protected Overrides Sub InitializeSchema()					
			Dim schema As ISchema
			Dim p As PropertyInfo
			
			
			schema = New Schema
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "SIR Membership Terms"
			schema.TableName = "USR_SIR_MEMBERSHIP_TERMS"			
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table			
			
			p = New DateValuePropertyInfo				
			With CType(p, DateValuePropertyInfo)			
				.Name = "CycleBeginDate"	
				.ColumnName = "CYCLE_BEGIN_DATE"	
				.Type = GetType(DateTime)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Cycle Begin Date"
				.Description = "Cycle Begin Date"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite									
			End With
			schema.PropertyInfoList.Add(p)	
						
			p = New DateValuePropertyInfo				
			With CType(p, DateValuePropertyInfo)			
				.Name = "CycleEndDate"	
				.ColumnName = "CYCLE_END_DATE"	
				.Type = GetType(DateTime)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Cycle End Date"
				.Description = "Cycle End Date"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite									
			End With
			schema.PropertyInfoList.Add(p)	
						
			' The property is an Integer, but the allowed range is limited to the Short range,
			' -32768 to 32767, and the default is 0.
			p = New IntegerValuePropertyInfo				
			With CType(p, IntegerValuePropertyInfo)			
				.Name = "RelativeTerm"	
				.ColumnName = "RELATIVE_TERM"	
				.Type = GetType(Integer)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Relative Term"
				.Description = "Relative Term"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = Short.MinValue
				.MaxValue = Short.MaxValue									
			End With
			schema.PropertyInfoList.Add(p)	
						
			' AddedBy maps to the ADDOPER column, is required and holds at most 20 characters.
			' ChangedBy below uses the same limit but is optional.
			p = New StringValuePropertyInfo				
			With CType(p, StringValuePropertyInfo)			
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
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20									
			End With
			schema.PropertyInfoList.Add(p)	
						
			p = New DateValuePropertyInfo				
			With CType(p, DateValuePropertyInfo)			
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
				.AccessModifier = AccessModifiers.ReadWrite
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
				' each time a row is created.
				.DefaultValue = DateTime.Now									
			End With
			schema.PropertyInfoList.Add(p)	
						
			p = New StringValuePropertyInfo				
			With CType(p, StringValuePropertyInfo)			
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
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20									
			End With
			schema.PropertyInfoList.Add(p)	
						
			p = New DateValuePropertyInfo				
			With CType(p, DateValuePropertyInfo)			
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
				.AccessModifier = AccessModifiers.ReadWrite									
			End With
			schema.PropertyInfoList.Add(p)	
						
			' ConcurrencyId is a required Long that defaults to 0. Its range runs from 0 up to
			' 999999999999, which is twelve digits.
			p = New LongValuePropertyInfo				
			With CType(p, LongValuePropertyInfo)			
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
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0L
				.MaxValue = 999999999999L									
			End With
			schema.PropertyInfoList.Add(p)	
						
			p = New DateValuePropertyInfo				
			With CType(p, DateValuePropertyInfo)			
				.Name = "RenewalRunDate"	
				.ColumnName = "RENEWAL_RUN_DATE"	
				.Type = GetType(DateTime)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Renewal Run Date"
				.Description = "Renewal Run Date"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite									
			End With
			schema.PropertyInfoList.Add(p)	
									
			' Term is the only wide text column, allowing up to 8000 characters, and it is
			' optional.
			p = New StringValuePropertyInfo				
			With CType(p, StringValuePropertyInfo)			
				.Name = "Term"	
				.ColumnName = "TERM"	
				.Type = GetType(String)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Term"
				.Description = "Term"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 8000									
			End With
			schema.PropertyInfoList.Add(p)	
						
			' Defaults to False, so a new row reports no term data until it is set.
			p = New BooleanValuePropertyInfo				
			With CType(p, BooleanValuePropertyInfo)			
				.Name = "TermHasData"	
				.ColumnName = "TERM_HAS_DATA"	
				.Type = GetType(Boolean)				
				.PropertyType = PropertyTypeEnum.DataProperty												
				.Caption = "Term Has Data"
				.Description = "Term Has Data"				
				.IsValueType = True					
				.IsRequired = False																	
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = False									
			End With
			schema.PropertyInfoList.Add(p)	
									
			' Registers the finished schema with the base collection, which is where the property
			' entries above take effect.
			Schemas.Add(schema)
		End Sub
			
		''' <summary>
		''' Returns descriptors for the item type, not for the collection. If the resolved item type
		''' exposes a public shared PropertyDescriptors method, that method's result is used;
		''' otherwise the method falls back to TypeDescriptor.GetProperties on the type.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors As PropertyDescriptorCollection
			Dim _Type As Type			
			Dim _Method As System.Reflection.MethodInfo
						
			_Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirMembershipTerms))
			' FlattenHierarchy lets the lookup find a public shared method declared on a base
			' class of the item type, not just on the type itself.
			_Method = _Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or
			System.Reflection.BindingFlags.FlattenHierarchy)			
			
			If (_Method Is Nothing) Then
				Return TypeDescriptor.GetProperties(_Type)
			Else
				' The method is shared, so it is invoked with no target and no arguments. Its
				' result must cast to PropertyDescriptorCollection, or CType throws.
				Return CType(_Method.Invoke(Nothing, Nothing), Global.System.ComponentModel.PropertyDescriptorCollection)            
			End If
		End Function
		
	End Class

	''' <summary>
	''' A single membership-terms row. Each property stores its value in the base object under its
	''' schema name, so a renamed property must keep the string passed to Getter and Setter in line
	''' with the schema Name.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirMembershipTerms			
		Inherits BusinessObject	
		
		Implements IUserDefinedSirMembershipTerms		
	
		Public Sub New()
			MyBase.New
		End Sub
	
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
	
		''' <summary>
		''' Builds the object over an existing DataRow within a container, as opposed to the
		''' constructors that take only a container or a schema.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container, Row)
		End Sub
	
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal Context As StreamingContext)
			MyBase.new(info, context)
		End Sub
		
		''' <summary>
		''' Getter returns an Object, which CType converts to the declared type. Values stored
		''' through Setter come back under the same key.
		''' </summary>
		Public Overridable Property CycleBeginDate As DateTime Implements IUserDefinedSirMembershipTerms.CycleBeginDate
			Get
				Return CType(Getter("CycleBeginDate"), DateTime)
			End Get		
			Set(ByVal Value As DateTime)			
				Setter("CycleBeginDate", Value)	
			End Set
		End Property
		
		Public Overridable Property CycleEndDate As DateTime Implements IUserDefinedSirMembershipTerms.CycleEndDate
			Get
				Return CType(Getter("CycleEndDate"), DateTime)
			End Get		
			Set(ByVal Value As DateTime)			
				Setter("CycleEndDate", Value)	
			End Set
		End Property
		
		''' <summary>
		''' The schema range keeps this value within the Short range, even though the property type
		''' is Integer.
		''' </summary>
		Public Overridable Property RelativeTerm As Integer Implements IUserDefinedSirMembershipTerms.RelativeTerm
			Get
				Return CType(Getter("RelativeTerm"), Integer)
			End Get		
			Set(ByVal Value As Integer)			
				Setter("RelativeTerm", Value)	
			End Set
		End Property
		
		Public Overridable Property AddedBy As String Implements IUserDefinedSirMembershipTerms.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get		
			Set(ByVal Value As String)			
				Setter("AddedBy", Value)	
			End Set
		End Property
		
		''' <summary>
		''' CreateNew fills this on each new item, which is what gives a fresh row its own creation
		''' time.
		''' </summary>
		Public Overridable Property AddedOn As DateTime Implements IUserDefinedSirMembershipTerms.AddedOn
			Get
				Return CType(Getter("AddedOn"), DateTime)
			End Get		
			Set(ByVal Value As DateTime)			
				Setter("AddedOn", Value)	
			End Set
		End Property
		
		Public Overridable Property ChangedBy As String Implements IUserDefinedSirMembershipTerms.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get		
			Set(ByVal Value As String)			
				Setter("ChangedBy", Value)	
			End Set
		End Property
		
		Public Overridable Property ChangedOn As DateTime Implements IUserDefinedSirMembershipTerms.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), DateTime)
			End Get		
			Set(ByVal Value As DateTime)			
				Setter("ChangedOn", Value)	
			End Set
		End Property
		
		''' <summary>
		''' Required, and bounded in the schema to 0 through 999999999999.
		''' </summary>
		Public Overridable Property ConcurrencyId As Long Implements IUserDefinedSirMembershipTerms.ConcurrencyId
			Get
				Return CType(Getter("ConcurrencyId"), Long)
			End Get		
			Set(ByVal Value As Long)			
				Setter("ConcurrencyId", Value)	
			End Set
		End Property
		
		Public Overridable Property RenewalRunDate As DateTime Implements IUserDefinedSirMembershipTerms.RenewalRunDate
			Get
				Return CType(Getter("RenewalRunDate"), DateTime)
			End Get		
			Set(ByVal Value As DateTime)			
				Setter("RenewalRunDate", Value)	
			End Set
		End Property
		
		''' <summary>
		''' Text of up to 8000 characters according to the schema. A Nothing value passes through
		''' CType as Nothing.
		''' </summary>
		Public Overridable Property Term As String Implements IUserDefinedSirMembershipTerms.Term
			Get
				Return CType(Getter("Term"), String)
			End Get		
			Set(ByVal Value As String)			
				Setter("Term", Value)	
			End Set
		End Property
		
		''' <summary>
		''' The schema default of False applies until this setter is called.
		''' </summary>
		Public Overridable Property TermHasData As Boolean Implements IUserDefinedSirMembershipTerms.TermHasData
			Get
				Return CType(Getter("TermHasData"), Boolean)
			End Get		
			Set(ByVal Value As Boolean)			
				Setter("TermHasData", Value)	
			End Set
		End Property
		
	End Class
	
End Namespace
