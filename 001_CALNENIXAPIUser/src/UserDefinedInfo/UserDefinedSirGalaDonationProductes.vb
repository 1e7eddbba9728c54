' Defines a collection of gala donation product records and the schema that maps each record's
' properties to columns of the USR_SIR_GALA_DONATION_PRODUCTS table. InitializeClass names the
' collection and resolves the concrete list and item types through
' [Global].App.GetAPITypeForInterface. InitializeSchema then builds the column map keyed by the
' list interface set there, so it depends on InitializeClass having run first. New items come from
' CreateNew, which stamps AddedOn, and enter the list through Add; AddNew chains CreateNew, Add
' and the indexer. PropertyDescriptors exposes the item type's bindable properties without needing
' an instance.
Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedSirGalaDonationProductes
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes

#Region " Initialization & Schema "

	Public Sub New()
        MyBase.New()
	End Sub

    Public Sub New(ByVal OrgId As System.String, ByVal OrgUnitId As System.String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As System.String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

	Protected Overrides Sub InitializeClass()
		' Keeps any name already set before this runs; the type's own name is used only when Name
		' is empty.
		If Me.Name.Length = 0 Then
			Me.Name = "UserDefinedSirGalaDonationProductes"
		End If
		Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
		' The interface types are stored first because GetAPITypeForInterface maps each one to the
		' concrete class used for lists and items, and InitializeSchema later reads
		' _ListInterface.
		Me._ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes)
		Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
		Me._ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts)
		Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
	End Sub

#End Region

#Region "IUserDefinedSirGalaDonationProductes Implementation"

    ''' 
    ''' Returns UserDefinedSirGalaDonationProducts object at the given index
    ''' 
	Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirGalaDonationProducts Implements IUserDefinedSirGalaDonationProductes.Item
		Get
			' Out-of-range indexes return Nothing instead of throwing: with three items, indexes
			' -1 and 3 both give Nothing, while 0 to 2 return the item cast to the interface, so
			' callers must check for Nothing.
			If nIndex >= 0 And nIndex < Me.Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedSirGalaDonationProducts)
			End If
			Return Nothing
		End Get
	End Property

    Public Overridable Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts) As Integer Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes.Add
		MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
		' The new item's index is taken as Count - 1, the last position, which AddNew reads back
		' through the indexer; with two items already present, Add returns 2.
		Return Me.Count - 1
	End Function

    Public Overridable Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes.AddNew
        ' Creates the item, appends it and returns it by the index Add reports, so the caller gets
        ' the object that now sits in the list.
        Return Me(Me.Add(Me.CreateNew()))
	End Function

    Public Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes.CreateNew
        ' The item built here is detached: it is not in the list until Add is called, and AddedOn
        ' is set to the current local time at the moment of creation.
        Dim newItem As IUserDefinedSirGalaDonationProducts = CType(MyBase.BaseCreateNew(), IUserDefinedSirGalaDonationProducts)
        newItem.AddedOn = DateTime.Now
        Return newItem
	End Function

    Public Overridable Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProductes.Remove
		' The item is passed on as a general business object, and the base collection decides how
		' it is found and removed.
		MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
	End Sub

#End Region

#Region "ISchema Implementation"

	Protected Overrides Sub InitializeSchema()

	    ' The condition is constant, so the schema is built and registered every time this runs.
	    If (True) Then
            Dim List As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema()
		    ' The schema is keyed by the full name of the list interface, which InitializeClass
		    ' must already have set; otherwise FullName is read from Nothing and throws.
		    List.Name = Me._ListInterface.FullName
		    List.ItemCaption = "Gala Donation Products"
		    List.TableName = "USR_SIR_GALA_DONATION_PRODUCTS"

		    List.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

            '''
            ''' SUBSYSTEM
            '''
            Dim p1 As New CALNENIX.API.Core.StringValuePropertyInfo
            ' Each property's Name must match the string the item class passes to Getter and
            ' Setter, while ColumnName ties it to the table column; renaming one side without the
            ' other breaks the mapping.
            With p1
                .Name = "Subsystem"
	            .ColumnName = "SUBSYSTEM"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Subsystem"
                .Description = "Subsystem"
                .IsValueType = True
                ' Subsystem, AddedBy, AddedOn and ConcurrencyId are the only properties marked
                ' required; the product codes and the modified-by and modified-on pair may be left
                ' empty.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' Every text column except the two operator fields allows 8000 characters, and
                ' Unicode is False on all eight columns.
                .MaxLength = 8000
            End With
		    List.Add(p1)

            '''
            ''' PARENT_PRODUCT
            '''
            Dim p2 As New CALNENIX.API.Core.StringValuePropertyInfo
            With p2
                .Name = "ParentProduct"
	            .ColumnName = "PARENT_PRODUCT"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Parent Product"
                .Description = "Parent Product"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 8000
            End With
		    List.Add(p2)

            '''
            ''' PRODUCT_CODE
            '''
            Dim p3 As New CALNENIX.API.Core.StringValuePropertyInfo
            With p3
                .Name = "ProductCode"
	            .ColumnName = "PRODUCT_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Product Code"
                .Description = "Product Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 8000
            End With
		    List.Add(p3)

            '''
            ''' ADDOPER
            '''
            Dim p4 As New CALNENIX.API.Core.StringValuePropertyInfo
            With p4
                .Name = "AddedBy"
	            .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' Operator names are limited to 20 characters, far below the 8000 allowed for the
                ' other text columns.
                .MaxLength = 20
            End With
		    List.Add(p4)

            '''
            ''' ADDDATE
            '''
            Dim p5 As New CALNENIX.API.Core.DateValuePropertyInfo
            With p5
                .Name = "AddedOn"
	            .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' DateTime.Now is read once here, when the schema is built, so CreateNew sets
                ' AddedOn to the time each record is created.
                .DefaultValue = DateTime.Now
            End With
		    List.Add(p5)

            '''
            ''' MODOPER
            '''
            Dim p6 As New CALNENIX.API.Core.StringValuePropertyInfo
            With p6
                .Name = "ChangedBy"
	            .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20
            End With
		    List.Add(p6)

            '''
            ''' MODDATE
            '''
            Dim p7 As New CALNENIX.API.Core.DateValuePropertyInfo
            ' Unlike AddedOn, ChangedOn gets no default value in the schema, so nothing here gives
            ' it a starting value.
            With p7
                .Name = "ChangedOn"
	            .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
            End With
		    List.Add(p7)

            '''
            ''' CONCURRENCY_ID
            '''
            Dim p8 As New CALNENIX.API.Core.LongValuePropertyInfo
            With p8
                .Name = "ConcurrencyId"
	            .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' ConcurrencyId starts at 0 and is bounded to 0 through 999999999999, a
                ' twelve-digit range that fits within Int64.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
		    List.Add(p8)

	        ' The schema is registered with the collection only after all eight properties have
	        ' been added to it.
	        Schemas.Add(List)
        End If
	End Sub

#End Region

#Region " PropertyDescriptors "

	''' <summary>
	''' Shared, so binding code can get the item's property list without a collection or item
	''' instance.
	''' </summary>
	Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim class_Type As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirGalaDonationProducts))
		' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of
		' the item type be found as well.
		Dim class_PropertyDescriptors As System.Reflection.MethodInfo = class_Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		' When no such method exists, the descriptors come from standard TypeDescriptor reflection
		' over the item type.
		If class_PropertyDescriptors Is Nothing Then
			Return System.ComponentModel.TypeDescriptor.GetProperties(class_Type)
		Else
			' The static method is invoked with no target and no arguments, and its result is cast
			' to a PropertyDescriptorCollection.
			Return CType(class_PropertyDescriptors.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function

#End Region

End Class

End Namespace
