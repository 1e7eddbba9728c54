' Provides a typed, serializable collection of rows read from the database view
' USR_OBNORA_VW_WEB_CatalogInstances, built on the framework's BusinessObjectCollection.
' InitializeClass sets up the collection's identity: its default name, its namespace, and the list
' and item interfaces together with the concrete types the application resolves for them.
' InitializeSchema then describes the view's 24 columns and registers that description, and it
' reads _ListInterface, which InitializeClass sets. Fill(ProductId) swaps the current filter for a
' single ProductId criterion and calls the parameterless Fill. The indexer, Add, CreateNew, AddNew
' and Remove wrap the base collection members so they take and return the item interface instead
' of untyped objects.
Namespace UserDefinedInfo
''' <summary>
''' The Serializable attribute works together with the SerializationInfo/StreamingContext
''' constructor further down, so the collection can be rebuilt from a serialized stream through the
''' base class.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewWebCataloginstancees
      Inherits CALNENIX.API.Core.BusinessObjectCollection
      Implements IUserDefinedObnoraViewWebCataloginstancees
#Region "Constructor"
      Public Sub New()
            MyBase.New()
      End Sub
      ''' <summary>
      ''' Passes the organisation and organisational-unit identifiers straight to the base
      ''' constructor, and this class keeps no copy of its own; what the base does with them is
      ''' decided there.
      ''' </summary>
      Public Sub New(byval OrgId as String, byval OrgUnitId as String)
            MyBase.New(OrgId, OrgUnitId)
      End Sub
      ''' <summary>
      ''' Passes the given name and parent business object to the base constructor. A non-empty name
      ''' set here is not replaced by the default that InitializeClass assigns, because
      ''' InitializeClass only fills in an empty name.
      ''' </summary>
      Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.new (Name, ParentObject)
      End Sub
      ''' <summary>
      ''' Deserialization constructor that the runtime calls when rebuilding the collection; it only
      ''' passes info and context to the base class, which restores the stored state.
      ''' </summary>
      Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.new(info, context)
      End Sub
#End Region
#Region "InitializeClass"
    ''' <summary>
    ''' Sets the collection's identity and has no other side effects. It resolves each interface to
    ''' its concrete type through [Global].App.GetAPITypeForInterface, so the resolved types depend
    ''' on how the application maps these interfaces.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

            ' The class name becomes the default only when no name has been given; a
            ' caller-supplied name stays as it is.
            If Name.Length = 0 Then
            Name = "UserDefinedObnoraViewWebCataloginstancees"
        End If
        CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
        ' InitializeSchema uses _ListInterface.FullName as the schema name, so this assignment has
        ' to happen before InitializeSchema reads it.
        _ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewWebCataloginstancees)
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        ' The item interface is the type that the indexer, CreateNew and PropertyDescriptors cast
        ' to or look up, so _ItemType should resolve to a class that implements it.
        _ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewWebCataloginstances)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region
#Region "Methods"
    ''' <summary>
    ''' Shadows the base default property so that callers get the item interface back. An index
    ''' outside 0 to Count-1 returns Nothing and does not raise an error; with three items, Item(3)
    ''' and Item(-1) both return Nothing.
    ''' </summary>
    Public Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebCataloginstances Implements IUserDefinedObnoraViewWebCataloginstancees.Item
        Get
            ' The plain And operator evaluates both comparisons; the range is still checked
            ' correctly, because an index passes only when both hold.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedObnoraViewWebCataloginstances)
            Else
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' Loads the rows for one product. Calling Reset first clears any criteria left over from an
    ''' earlier fill, so repeated calls do not combine filters. The filter key "ProductId" matches
    ''' the Name of the key property defined in InitializeSchema.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ProductId as Decimal) Implements IUserDefinedObnoraViewWebCataloginstancees.Fill
        Filter.Reset
		' CStr turns the decimal into the filter's text value; for example, ProductId 1001D
		' becomes "1001".
		Filter.Add("ProductId", CStr(ProductId))
        Fill()
    End Sub

    ''' <summary>
    ''' Appends through the base collection and reports the new item's position as Count - 1. For
    ''' example, adding to a collection that holds two items returns 2, and AddNew uses that value
    ''' as the index to read the item back.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewWebCataloginstances) As Integer Implements IUserDefinedObnoraViewWebCataloginstancees.Add
        MyBase.Add(Item)
        Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Chains the three typed members: CreateNew builds the object, Add appends it and returns its
    ''' index, and the indexer casts the stored item back to the item interface before returning it.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedObnoraViewWebCataloginstances Implements IUserDefinedObnoraViewWebCataloginstancees.AddNew
        Return Item(Add(CreateNew))
    End Function

    ''' <summary>
    ''' Shadows the base CreateNew. DirectCast raises InvalidCastException if the object from
    ''' BaseCreateNew does not implement the item interface, so the item type resolved in
    ''' InitializeClass has to implement it.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedObnoraViewWebCataloginstances Implements IUserDefinedObnoraViewWebCataloginstancees.CreateNew
        Return DirectCast(MyBase.BaseCreateNew, IUserDefinedObnoraViewWebCataloginstances)
    End Function

    ''' <summary>
    ''' Typed wrapper around the base Remove; matching and what happens when the item is absent are
    ''' decided by the base class.
    ''' </summary>
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebCataloginstances) Implements IUserDefinedObnoraViewWebCataloginstancees.Remove
        MyBase.Remove(Item)
    End Sub
#End Region
#Region "Initialize Schema"
    ''' <summary>
    ''' Builds the single schema that maps each property Name to a ColumnName in the view and
    ''' registers it in Schemas. Every property is marked UserDefined and Public and non-Unicode.
    ''' Strings carry a MaxLength, decimals carry a default of 0 and a range, and dates carry
    ''' neither.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim schema As API.Core.ISchema = New API.Core.Schema
        schema.Name = _ListInterface.FullName
	    schema.ItemCaption = "USR_OBNORA_VW_WEB_CatalogInstances"
        schema.TableName = "USR_OBNORA_VW_WEB_CatalogInstances"
        ' Marks the source as a view, not a table; the two name fields above are both set to the
        ' view's name.
        schema.DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.View
        ' ProductId is the only property with a KeyPosition other than 0 (it is 1), which makes it
        ' the key. It is required, defaults to 0, and its range of plus or minus
        ' 999999999999999999 allows 18 integer digits.
        Dim prop0 As New API.Core.DecimalValuePropertyInfo
        With prop0
            .Name = "ProductId"
            .ColumnName = "PRODUCT_ID"
            .Type = GetType(System.Decimal)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Product Id"
            .Description = "Product Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = Enumerations.AccessModifiers.Public
		    .DefaultValue = 0
			.MinValue = -999999999999999999D
			.MaxValue = 999999999999999999D
        End With
        schema.Add(prop0)
        ' ProductCode is required like ProductId; it is stored as text with the 8000-character
        ' limit that most string properties here share.
        Dim prop1 As New API.Core.StringValuePropertyInfo
        With prop1
            .Name = "ProductCode"
            .ColumnName = "PRODUCT_CODE"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Product Code"
            .Description = "Product Code"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop1)
        ' CourseCode is optional and is the only string property with a MaxLength other than 8000:
        ' it allows 24 characters.
        Dim prop2 As New API.Core.StringValuePropertyInfo
        With prop2
            .Name = "CourseCode"
            .ColumnName = "COURSE_CODE"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Course Code"
            .Description = "Course Code"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 24
        End With
        schema.Add(prop2)
        Dim prop3 As New API.Core.StringValuePropertyInfo
        With prop3
            .Name = "ProductName"
            .ColumnName = "PRODUCT_NAME"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Product Name"
            .Description = "Product Name"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop3)
        ' The view exposes the start as two fields: StartDateDatetime here as a DateTime, and
        ' StartDate below as text. Date properties get no MaxLength or range.
        Dim prop4 As New API.Core.DateValuePropertyInfo
        With prop4
            .Name = "StartDateDatetime"
            .ColumnName = "START_DATE_DATETIME"
            .Type = GetType(System.DateTime)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Start Date Datetime"
            .Description = "Start Date Datetime"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
        End With
        schema.Add(prop4)
        ' StartDate holds the start as a string of up to 8000 characters, alongside the DateTime
        ' form above; the end date follows the same pairing.
        Dim prop5 As New API.Core.StringValuePropertyInfo
        With prop5
            .Name = "StartDate"
            .ColumnName = "START_DATE"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Start Date"
            .Description = "Start Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop5)
        ' EndDateDatetime is the DateTime form of the end, optional, and is paired with the
        ' EndDate string defined next.
        Dim prop6 As New API.Core.DateValuePropertyInfo
        With prop6
            .Name = "EndDateDatetime"
            .ColumnName = "END_DATE_DATETIME"
            .Type = GetType(System.DateTime)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "End Date Datetime"
            .Description = "End Date Datetime"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
        End With
        schema.Add(prop6)
        Dim prop7 As New API.Core.StringValuePropertyInfo
        With prop7
            .Name = "EndDate"
            .ColumnName = "END_DATE"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "End Date"
            .Description = "End Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop7)
        ' TimeBlock, Notes, Location, Region and State that follow are all optional free-text
        ' fields with the same 8000-character limit.
        Dim prop8 As New API.Core.StringValuePropertyInfo
        With prop8
            .Name = "TimeBlock"
            .ColumnName = "TIME_BLOCK"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Time Block"
            .Description = "Time Block"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop8)
        Dim prop9 As New API.Core.StringValuePropertyInfo
        With prop9
            .Name = "Notes"
            .ColumnName = "NOTES"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Notes"
            .Description = "Notes"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop9)
        Dim prop10 As New API.Core.StringValuePropertyInfo
        With prop10
            .Name = "Location"
            .ColumnName = "LOCATION"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Location"
            .Description = "Location"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop10)
        Dim prop11 As New API.Core.StringValuePropertyInfo
        With prop11
            .Name = "Region"
            .ColumnName = "REGION"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Region"
            .Description = "Region"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop11)
        Dim prop12 As New API.Core.StringValuePropertyInfo
        With prop12
            .Name = "State"
            .ColumnName = "STATE"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "State"
            .Description = "State"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop12)
        ' Price and PriceNonmember are optional decimals that share the key property's 0 default
        ' and 18-digit range.
        Dim prop13 As New API.Core.DecimalValuePropertyInfo
        With prop13
            .Name = "Price"
            .ColumnName = "PRICE"
            .Type = GetType(System.Decimal)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Price"
            .Description = "Price"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
		    .DefaultValue = 0
			.MinValue = -999999999999999999D
			.MaxValue = 999999999999999999D
        End With
        schema.Add(prop13)
        Dim prop14 As New API.Core.DecimalValuePropertyInfo
        With prop14
            .Name = "PriceNonmember"
            .ColumnName = "PRICE_NONMEMBER"
            .Type = GetType(System.Decimal)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "PriceNonmember"
            .Description = "PriceNonmember"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
		    .DefaultValue = 0
			.MinValue = -999999999999999999D
			.MaxValue = 999999999999999999D
        End With
        schema.Add(prop14)
        ' SeatsAvailable is stored as a decimal, not an integer, with the same 0 default and range
        ' as the price fields.
        Dim prop15 As New API.Core.DecimalValuePropertyInfo
        With prop15
            .Name = "SeatsAvailable"
            .ColumnName = "SEATS_AVAILABLE"
            .Type = GetType(System.Decimal)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Seats Available"
            .Description = "Seats Available"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
		    .DefaultValue = 0
			.MinValue = -999999999999999999D
			.MaxValue = 999999999999999999D
        End With
        schema.Add(prop15)
        ' WaitlistAvailableYn and the three Yn flags after it are required strings, not booleans,
        ' so any conversion of them is left to callers.
        Dim prop16 As New API.Core.StringValuePropertyInfo
        With prop16
            .Name = "WaitlistAvailableYn"
            .ColumnName = "WAITLIST_AVAILABLE_YN"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Waitlist Available Yn"
            .Description = "Waitlist Available Yn"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop16)
        Dim prop17 As New API.Core.StringValuePropertyInfo
        With prop17
            .Name = "CancelledYn"
            .ColumnName = "CANCELLED_YN"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Cancelled Yn"
            .Description = "Cancelled Yn"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop17)
        Dim prop18 As New API.Core.StringValuePropertyInfo
        With prop18
            .Name = "EarlyBirdYn"
            .ColumnName = "EARLY_BIRD_YN"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Early Bird Yn"
            .Description = "Early Bird Yn"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop18)
        Dim prop19 As New API.Core.StringValuePropertyInfo
        With prop19
            .Name = "ShowSeatsAvailableYn"
            .ColumnName = "SHOW_SEATS_AVAILABLE_YN"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Show Seats Available Yn"
            .Description = "Show Seats Available Yn"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop19)
        ' EarlyBirdEndDate is an optional DateTime and has no string counterpart, unlike the start
        ' and end dates.
        Dim prop20 As New API.Core.DateValuePropertyInfo
        With prop20
            .Name = "EarlyBirdEndDate"
            .ColumnName = "EARLY_BIRD_END_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Early Bird End Date"
            .Description = "Early Bird End Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
        End With
        schema.Add(prop20)
        ' Registernowurl, Registergroupurl and Moreinfourl are optional strings of up to 8000
        ' characters.
        Dim prop21 As New API.Core.StringValuePropertyInfo
        With prop21
            .Name = "Registernowurl"
            .ColumnName = "REGISTERNOWURL"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Registernowurl"
            .Description = "Registernowurl"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop21)
        Dim prop22 As New API.Core.StringValuePropertyInfo
        With prop22
            .Name = "Registergroupurl"
            .ColumnName = "REGISTERGROUPURL"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Registergroupurl"
            .Description = "Registergroupurl"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop22)
        Dim prop23 As New API.Core.StringValuePropertyInfo
        With prop23
            .Name = "Moreinfourl"
            .ColumnName = "MOREINFOURL"
            .Type = GetType(System.String)
            .PropertyType = Enumerations.PropertyTypeEnum.UserDefined
            .Caption = "Moreinfourl"
            .Description = "Moreinfourl"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Public
            .MaxLength = 8000
        End With
        schema.Add(prop23)
         ' The property infos built above reach the collection only through this Add; until it
         ' runs, the schema exists only as a local variable.
         Schemas.Add(schema)
    End Sub
#End Region
#Region "Property Descriptors"
    ''' <summary>
    ''' Shared helper that returns the property descriptors for the item type resolved from the item
    ''' interface. If that type has a public static PropertyDescriptors method, including one
    ''' inherited from a base class because of FlattenHierarchy, its result is returned; otherwise
    ''' the standard TypeDescriptor.GetProperties result for the type is used.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim APIType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewWebCataloginstances))
        ' Reflection.GetMethod raises AmbiguousMatchException if more than one public static
        ' method named PropertyDescriptors matches.
        Dim pc_method As System.Reflection.MethodInfo = APIType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
                            System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If pc_method Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(APIType)
        Else
            ' The method is invoked with no target because it is static and with no arguments, and
            ' its result is cast to a PropertyDescriptorCollection.
            Return CType(pc_method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If

    End Function
#End Region
End Class 
End Namespace
