#Region " Imports "
Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Data
#End Region

#Region " UserDefinedMelsalinProjectRateCodes.vb "
Namespace UserDefinedInfo
 ' Interface Collection
 <Serializable()> _
 Public Class UserDefinedMelsalinProjectRateCodes
	Inherits BusinessObjectCollection
	Implements IUserDefinedMelsalinProjectRateCodes


#Region " Constructors/Destructors/Finalizers "

	''' ----------------------------------------------------------------------------
	''' <summary>
	''' This constructor creates a new instance of the List object.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Sub New()
	  ' Parameterless constructor. The name, list type and item type are set later in
	  ' InitializeClass.
	  MyBase.New()
	End Sub

	' use only for collections of top-level objects (not a contained collection.)
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' This constructor creates a new instance of the List object.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
	  ' For a top-level collection that is scoped to an organization and organization unit. Do not
	  ' use it for a collection held inside another business object.
	  MyBase.New(OrgId, OrgUnitId)
	End Sub
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' This constructor creates a new instance of the List object.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
	  ' For a collection contained in a parent business object under the given name.
	  ' InitializeClass keeps this name because it only assigns a default when Name is empty.
	  MyBase.New(Name, ParentObject)
	End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor creates a new collection from the passed SerializationInfo 
    ''' and StreamingContext objects.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Required by the Serializable attribute so that a serialized collection can be rebuilt.
        MyBase.New(info, context)
    End Sub

#End Region


#Region " InitializeClass "

	''' ----------------------------------------------------------------------------
	''' <summary>
	''' This method initializes the list and item types of the collection.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Protected Overrides Sub InitializeClass()

	  ' A default name is applied only when none was supplied, so a name from the (Name,
	  ' ParentObject) constructor is kept.
	  If (Name.Length = 0) Then Name = "UserDefinedMelsalinProjectRateCodes"

	  Me.CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
	  ' InitializeSchema takes the schema name from _ListInterface.FullName. Changing this
	  ' interface therefore renames the schema as well.
	  Me._ListInterface = GetType(IUserDefinedMelsalinProjectRateCodes)
	  ' The concrete list type is whatever App maps to the interface, not necessarily this class.
	  Me._ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

	  Me._ItemInterface = GetType(IUserDefinedMelsalinProjectRateCode)
	  ' CreateNew and PropertyDescriptors both rely on App resolving the item interface to a
	  ' concrete type.
	  Me._ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)


	End Sub

#End Region


#Region " UserDefinedMelsalinProjectRateCodes Default Item "

	''' <exclude/>
	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Returns the BusinessObject at a given index in the collection. 
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectRateCode Implements IUserDefinedMelsalinProjectRateCodes.Item
	  Get
		' An out-of-range index, including a negative one, returns Nothing instead of throwing.
		' Callers must check the result for Nothing.
		If nIndex >= 0 And nIndex < Me.Items.Count Then
		  Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectRateCode)
		End If
		Return Nothing
	  End Get
	End Property

#End Region


#Region " UserDefinedMelsalinProjectRateCodes Functions "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Populate the collection with available MELSALIN_PROJECT_RATE_CODE
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal ProductId As Long, ByVal RateStructure As String, ByVal RateCode As String) Implements IUserDefinedMelsalinProjectRateCodes.Fill
	  ' Reset clears criteria left by an earlier Fill so they do not combine with the new ones.
	  Me.Filter.Reset()
      ' Filter values are passed as text, so the Long is converted. For example, 42 becomes "42".
      Me.Filter.Add("ProjectId", CStr(ProjectId))
      Me.Filter.Add("ProductId", CStr(ProductId))
      ' The four values cover all four key columns (KeyPosition 1 to 4), so at most one row can
      ' match.
      Me.Filter.Add("RateStructure", RateStructure)
      Me.Filter.Add("RateCode", RateCode)
      Me.Fill()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Add a(n) UserDefinedMelsalinProjectRateCode to the collection.  Use only when creating a NEW 
    ''' UserDefinedMelsalinProjectRateCode object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectRateCode) As Integer Implements IUserDefinedMelsalinProjectRateCodes.Add
        MyBase.Add(Item)
        ' The new item's index is taken as the last position. For example, adding to a collection
        ' of 3 returns 3.
        Return Me.Count - 1
    End Function

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Create a(n) New UserDefinedMelsalinProjectRateCode in the collection.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
	Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinProjectRateCode Implements IUserDefinedMelsalinProjectRateCodes.AddNew
	  ' Creates the item, appends it, and reads it back through the indexer so the returned
	  ' reference is the one held in the collection.
	  Return Me(Me.Add(Me.CreateNew))
	End Function

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Create a(n) New UserDefinedMelsalinProjectRateCode.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
    Public Overloads Function CreateNew() As IUserDefinedMelsalinProjectRateCode Implements IUserDefinedMelsalinProjectRateCodes.CreateNew
        ' The base class builds the instance from the item type resolved in InitializeClass.
        Dim oItem As IUserDefinedMelsalinProjectRateCode = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectRateCode)
        oItem.AddedOn = DateTime.Now
        Return oItem
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Removes a UserDefinedMelsalinProjectRateCode from the collection, changing its Action 
    ''' to Delete.  Note the UserDefinedMelsalinProjectRateCode will actually be removed from 
    ''' the collection when PersistChanges is called.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Overloads Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectRateCode) Implements IUserDefinedMelsalinProjectRateCodes.Remove
        MyBase.Remove(Item)
    End Sub

#End Region


#Region " Schema "

	''' ------------------------------------------------------------------------
	''' <summary>
	''' This Sub defines the Schema for the object.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ------------------------------------------------------------------------
	Protected Overrides Sub InitializeSchema()

	  ' Used only for the child-list relationship at the end of the schema.
	  Dim mProp As ListPropertyInfo

	  Dim oSchema As ISchema = New Schema()
	  oSchema.Name = Me._ListInterface.FullName
	  oSchema.ItemCaption = "Melsalin Project Rate Code"
		' Every column below is read from and written to this table.
		oSchema.TableName = "USR_MELSALIN_PROJECT_RATE_CODE"
	  oSchema.DatabaseObjectType = Global.CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

    ' NAME: PROJECT_ID
    ' CAPTION: Project Id
    ' DESC: Project Id
    ' COLUMN: PROJECT_ID
    ' DATATYPE: int
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 0
    ' PRIMARY KEY: True 1
    ' FIELD TYPE: IntegerField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oProjectId As LongValuePropertyInfo
        oProjectId = New LongValuePropertyInfo()
        With oProjectId
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(Int64)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition orders the composite key: ProjectId, ProductId, RateStructure, RateCode.
            ' The same order is used by the Fill filter and by the child relationship pairs.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Private
            .DefaultValue = 0
            ' Negative project ids fall outside the declared range.
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oProjectId)

    ' NAME: PRODUCT_ID
    ' CAPTION: Product Id
    ' DESC: Product Id
    ' COLUMN: PRODUCT_ID
    ' DATATYPE: int
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 0
    ' PRIMARY KEY: True 2
    ' FIELD TYPE: IntegerField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oProductId As LongValuePropertyInfo
        oProductId = New LongValuePropertyInfo()
        With oProductId
            .Name = "ProductId"
            .ColumnName = "PRODUCT_ID"
            .Type = GetType(Int64)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Product Id"
            .Description = "Product Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Private
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oProductId)

    ' NAME: RATE_STRUCTURE
    ' CAPTION: Rate Structure
    ' DESC: Rate Structure
    ' COLUMN: RATE_STRUCTURE
    ' DATATYPE: varchar(24)
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: True 3
    ' FIELD TYPE: StringField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oRateStructure As StringValuePropertyInfo
        oRateStructure = New StringValuePropertyInfo()
        With oRateStructure
            .Name = "RateStructure"
            .ColumnName = "RATE_STRUCTURE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Rate Structure"
            .Description = "Rate Structure"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = AccessModifiers.Private
            ' Matches the varchar(24) column. Longer values do not fit the column.
            .MaxLength = 24
        End With
        oSchema.Add(oRateStructure)

    ' NAME: RATE_CODE
    ' CAPTION: Rate Code
    ' DESC: Rate Code
    ' COLUMN: RATE_CODE
    ' DATATYPE: varchar(24)
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: True 4
    ' FIELD TYPE: StringField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oRateCode As StringValuePropertyInfo
        oRateCode = New StringValuePropertyInfo()
        With oRateCode
            .Name = "RateCode"
            .ColumnName = "RATE_CODE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Rate Code"
            .Description = "Rate Code"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = AccessModifiers.Private
            .MaxLength = 24
        End With
        oSchema.Add(oRateCode)

    ' NAME: Description
    ' CAPTION: Descr
    ' DESC: Descr
    ' COLUMN: DESCR
    ' DATATYPE: varchar(50)
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: False 
    ' FIELD TYPE: StringField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oDescription As StringValuePropertyInfo
        oDescription = New StringValuePropertyInfo()
        With oDescription
            .Name = "Description"
            .ColumnName = "DESCR"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Descr"
            .Description = "Descr"
            .IsValueType = True
            ' Required even though it is not a key column. A new row needs a description before it
            ' can be saved.
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 0 marks a column that is not part of the key.
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
            .MaxLength = 50
        End With
        oSchema.Add(oDescription)

    ' NAME: AddedBy
    ' CAPTION: Added By
    ' DESC: Added By
    ' COLUMN: ADDOPER
    ' DATATYPE: varchar(20)
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: False 
    ' FIELD TYPE: StringField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oAddedBy As StringValuePropertyInfo
        oAddedBy = New StringValuePropertyInfo()
        With oAddedBy
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
            ' Matches the varchar(20) operator column.
            .MaxLength = 20
        End With
        oSchema.Add(oAddedBy)

    ' NAME: AddedOn
    ' CAPTION: Added On
    ' DESC: Added On
    ' COLUMN: ADDDATE
    ' DATATYPE: smalldatetime(16,0)
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: NOW
    ' PRIMARY KEY: False 
    ' FIELD TYPE: DateTimeField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oAddedOn As DateValuePropertyInfo
        oAddedOn = New DateValuePropertyInfo()
        With oAddedOn
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
            ' DateTime.Now is read once, at the moment this schema is built, and that single value
            ' is stored as the default, so CreateNew sets AddedOn to the time each item is created.
            .DefaultValue = DateTime.Now
        End With
        oSchema.Add(oAddedOn)

    ' NAME: ChangedBy
    ' CAPTION: Modified By
    ' DESC: Modified By
    ' COLUMN: MODOPER
    ' DATATYPE: varchar(20)
    ' ALLOW DBNULL: YES
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: False 
    ' FIELD TYPE: StringField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oChangedBy As StringValuePropertyInfo
        oChangedBy = New StringValuePropertyInfo()
        With oChangedBy
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' Nullable column with no default, left empty until a row is modified.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
            .MaxLength = 20
        End With
        oSchema.Add(oChangedBy)

    ' NAME: ChangedOn
    ' CAPTION: Modified On
    ' DESC: Modified On
    ' COLUMN: MODDATE
    ' DATATYPE: smalldatetime(16,0)
    ' ALLOW DBNULL: YES
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: False 
    ' FIELD TYPE: DateTimeField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oChangedOn As DateValuePropertyInfo
        oChangedOn = New DateValuePropertyInfo()
        With oChangedOn
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            ' Nullable with no default, unlike AddedOn.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
        End With
        oSchema.Add(oChangedOn)

    ' NAME: ConcurrencyId
    ' CAPTION: Concurrency Id
    ' DESC: Concurrency Id
    ' COLUMN: CONCURRENCY_ID
    ' DATATYPE: int
    ' ALLOW DBNULL: NO
    ' DEFAULT VALUE: 0
    ' PRIMARY KEY: False 
    ' FIELD TYPE: IntegerField Field
    ' FROM TABLE/VIEW: USR_MELSALIN_PROJECT_RATE_CODE
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        Dim oConcurrencyId As LongValuePropertyInfo
        oConcurrencyId = New LongValuePropertyInfo()
        With oConcurrencyId
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Int64)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            ' Required and starts at 0 on a new row.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Private
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oConcurrencyId)

    ' NAME: USER_DEFINED_MELSALIN_PROJECT_PRICING_LIST
    ' CAPTION: 
    ' DESC: 
    ' COLUMN: USER_DEFINED_MELSALIN_PROJECT_PRICING_LIST
    ' DATATYPE: 
    ' ALLOW DBNULL: YES
    ' DEFAULT VALUE: 
    ' PRIMARY KEY: False 
    ' FIELD TYPE: Relationship Field
    ' FROM TABLE/VIEW: 
    ' LOOKUP TABLE: 
    ' LOOKUP COLUMN: 
        mProp = New ListPropertyInfo()
        ' The child pricing list has no database column of its own. It is reached through the
        ' relationship defined below.
        With mProp
            .Name = "UserDefinedMelsalinProjectPricingList"
            .Type = GetType(IUserDefinedMelsalinProjectPricingList)
            .PropertyType = PropertyTypeEnum.Reference
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectPricingList)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            ' Each pair links a parent key property to the child property of the same name. With
            ' ParentToChild, the parent's value is propagated down to the children.
            .Relationship.Add(New Global.CALNENIX.API.Core.RelationshipPair("ProjectId", "ProjectId", True, Global.CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
            .Relationship.Add(New Global.CALNENIX.API.Core.RelationshipPair("ProductId", "ProductId", True, Global.CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
            .Relationship.Add(New Global.CALNENIX.API.Core.RelationshipPair("RateStructure", "RateStructure", True, Global.CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
            ' All four key parts are linked, so pricing rows belong to exactly one project,
            ' product, rate structure and rate code combination.
            .Relationship.Add(New Global.CALNENIX.API.Core.RelationshipPair("RateCode", "RateCode", True, Global.CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
            ' Marks the parent side of the link, so the list is loaded as children of each item.
            .Relationship.RelationshipType = Global.CALNENIX.Enumerations.RelationshipTypeEnum.HasChildren
            .AccessModifier = AccessModifiers.Private
        End With
        oSchema.Add(mProp)

    ' ALL DONE!
    Me.Schemas.Add(oSchema)
	End Sub

#End Region


#Region " Property Descriptors "

	''' -------------------------------------------------------------------------
	''' <summary>
	''' Returns a Collection of PropertyDescriptor objects.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -------------------------------------------------------------------------
	Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
		' The descriptors come from the concrete item type that App maps to the interface, not
		' from this collection.
		Dim oType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectRateCode))
		Dim oMethod As System.Reflection.MethodInfo
		' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of
		' the item type be found as well.
		oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
	   System.Reflection.BindingFlags.Public Or _
	   System.Reflection.BindingFlags.FlattenHierarchy)

		If oMethod Is Nothing Then
			' If the item type exposes no such method, the standard component-model descriptors
			' are used instead.
			Return TypeDescriptor.GetProperties(oType)
		Else
			' The method is static and takes no arguments, so it is invoked with no target and no
			' parameters.
			Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function

#End Region


 End Class
End Namespace

#End Region
