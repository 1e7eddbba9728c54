' Maps the USR_MELSALIN_PROJECT_PRICING table onto business objects: a list class that describes
' the columns and loads rows by key, and an item class that reads and writes those columns by
' name. InitializeClass resolves the concrete list and item types from their interfaces through
' App. InitializeSchema registers one property info per column, with key positions 1 to 6. Fill
' resets the shared Filter, adds one entry per key field and then runs the parameterless Fill. The
' item properties pass the same field names to the base Getter and Setter, so a field renamed in
' the schema must also be renamed in the filter and in the accessor that uses it.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region "Collection class"

    ''' <summary>
    ''' Collection of USR_MELSALIN_PROJECT_PRICING rows, typed as IUserDefinedMelsalinProjectPricing. Fill
    ''' looks rows up by the six key fields.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedMelsalinProjectPricingList
        Inherits BusinessObjectCollection
        Implements IUserDefinedMelsalinProjectPricingList

#Region "Constructor(s)"
		''' <exclude />
        Public Sub New()
            MyBase.New()
        End Sub

		''' <exclude />
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ' Constructor when creating a sub list of another collection
		''' <exclude />
        Public Sub New(ByVal Name As String, _
         ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

#Region "Serialization"

		''' <exclude />
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Hands the serialization data to the base constructor, which restores the list's
            ' state.
            MyBase.New(info, context)
        End Sub
#End Region

#End Region

#Region "Overrides"

        ''' <exclude />
        Protected Overrides Sub InitializeClass()

            ' Initialize Collection class specific values
            If Name.Length = 0 Then Name = "UserDefinedMelsalinProjectPricingList"
            ' The default Name above applies only when the constructor left Name empty, so a
            ' sub-list built through the Name and ParentObject constructor keeps the name it was
            ' given.
            CALNENIXNamespace = NamespaceEnum.UserDefinedInfo


            ' Initialize collections specific values
            _ListInterface = GetType(IUserDefinedMelsalinProjectPricingList)
            ' The concrete list and item types are whatever App maps to these interfaces, not
            ' classes fixed in this file, so the base works with the mapped types.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedMelsalinProjectPricing)
            ' PropertyDescriptors below resolves the item type the same way, but it does so on
            ' each call because a Shared function cannot read these instance fields.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub
#End Region

#Region "Public Methods"
        '''<exclude/>
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectPricing _
            Implements IUserDefinedMelsalinProjectPricingList.Item
            Get
                ' An index out of range gives Nothing instead of an exception, so callers must
                ' check the result. For example, with 3 items both index 3 and index -1 return
                ' Nothing. Both comparisons are always evaluated because the condition uses And,
                ' which is harmless because neither side has side effects.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectPricing)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <exclude />
        Public Overridable Overloads Sub Fill _
            (ByVal ProjectId As Long, _
             ByVal ProductId As Long, _
             ByVal RateStructure As String, _
             ByVal RateCode As String, _
             ByVal CurrencyCode As String, _
             ByVal PriceBeginDate As Date) Implements IUserDefinedMelsalinProjectPricingList.Fill

            ' Clears the criteria left by an earlier call, so repeated Fill calls do not stack up
            ' their filters.
            Filter.Reset()
            ' Every key value is passed as text. CStr turns the Long 42 into "42".
            Filter.Add("ProjectId", CStr(ProjectId))
            Filter.Add("ProductId", CStr(ProductId))
            Filter.Add("RateStructure", RateStructure)
            Filter.Add("RateCode", RateCode)
            Filter.Add("CurrencyCode", CurrencyCode)
            ' CStr on a Date uses the current culture's short date format and leaves out the time
            ' when the time is midnight, so a plain date becomes date text only.
            Filter.Add("PriceBeginDate", CStr(PriceBeginDate))

            ' Calls the parameterless Fill overload, which runs with the filter built above. Every
            ' call filters on all six key fields, so none of them can be left out.
            Fill()

        End Sub

        ''' <exclude />
        Public Overridable Overloads Function Add _
            (ByVal Item As IUserDefinedMelsalinProjectPricing) As Integer Implements IUserDefinedMelsalinProjectPricingList.Add
            ' Insertion is done by the base class. This overload exists so the interface member
            ' can take a typed item.
            MyBase.Add(Item)

            ' Returns the last position, and AddNew passes it straight to the indexer. For
            ' example, with 2 items before the call, Count becomes 3 and the method returns 2.
            Return Count - 1

        End Function

		' add a new item to the list
        ''' <exclude />
		Public Overridable Shadows Function AddNew() As IUserDefinedMelsalinProjectPricing Implements IUserDefinedMelsalinProjectPricingList.AddNew
            ' The order matters. CreateNew builds the item and stamps AddedOn, Add inserts it and
            ' returns its index, and the indexer gives back the typed item from that position.
            ' Shadows hides the base AddNew when the caller works through this type.
            Return Me(Add(CreateNew()))
		End Function

        ''' <exclude />
        Public Shadows Function CreateNew() As IUserDefinedMelsalinProjectPricing Implements IUserDefinedMelsalinProjectPricingList.CreateNew
            ' CType throws InvalidCastException if BaseCreateNew returns an object that does not
            ' implement the item interface.
            Dim NewItem As IUserDefinedMelsalinProjectPricing = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectPricing)
            ' Only items made through CreateNew or AddNew get this stamp. An item passed straight
            ' to Add keeps whatever AddedOn it already had.
            NewItem.AddedOn = System.DateTime.Now
            Return NewItem
        End Function

        ''' <exclude />
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectPricing) Implements IUserDefinedMelsalinProjectPricingList.Remove
            ' Removal is done by the base class. This overload only gives the interface member a
            ' typed parameter.
            MyBase.Remove(Item)
		End Sub
#End Region

#Region "Private Methods"

        ''' <summary>
        ''' Describes the USR_MELSALIN_PROJECT_PRICING table. ADDOPER and ADDDATE hold AddedBy and
        ''' AddedOn, and MODOPER and MODDATE hold ChangedBy and ChangedOn.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim Schema As ISchema = New Schema
            ' Relies on _ListInterface, which InitializeClass sets. If it were still Nothing,
            ' reading FullName would throw NullReferenceException.
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "Melsalin Project Pricing"
            Schema.TableName = "USR_MELSALIN_PROJECT_PRICING"
            ' Marks the schema as a table, with TableName as the physical name behind the property
            ' infos added below.
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            'Add Property infos for each object field into the schema

            Dim ProjectIdInfo As New LongValuePropertyInfo
            With ProjectIdInfo
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Key positions 1 to 6 order the key fields as ProjectId, ProductId,
                ' RateStructure, RateCode, CurrencyCode and PriceBeginDate, which is the same
                ' order Fill adds them to the filter. A KeyPosition of 0 marks a column that is
                ' not part of the key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0
                ' The allowed range is 0 to 999999999999, that is, up to twelve digits. This is
                ' well inside the range of a Long.
                .MaxValue = 999999999999
            End With
            Schema.Add(ProjectIdInfo)

            Dim ProductIdInfo As New LongValuePropertyInfo
            With ProductIdInfo
                .Name = "ProductId"
                .ColumnName = "PRODUCT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Product Id"
                .Description = "Product Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProductId has the same range and default as ProjectId and is the second key
                ' field.
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(ProductIdInfo)

            Dim RateStructureInfo As New StringValuePropertyInfo
            With RateStructureInfo
                .Name = "RateStructure"
                .ColumnName = "RATE_STRUCTURE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Rate Structure"
                .Description = "Rate Structure"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Read
                ' RateStructure and RateCode are each limited to 24 characters. Neither has a
                ' default value, although both are required.
                .MaxLength = 24
            End With
            Schema.Add(RateStructureInfo)

            Dim RateCodeInfo As New StringValuePropertyInfo
            With RateCodeInfo
                .Name = "RateCode"
                .ColumnName = "RATE_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Rate Code"
                .Description = "Rate Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 24
            End With
            Schema.Add(RateCodeInfo)

            ' CurrencyCode is the only field registered as a CodePropertyInfo with
            ' PropertyTypeEnum.CodeProperty and type CurrencyCode. That is why the item exposes it
            ' as an ICode and also as text through CurrencyCodeString.
            Dim CurrencyCodeInfo As New CodePropertyInfo
            With CurrencyCodeInfo
                .Name = "CurrencyCode"
                .ColumnName = "CURRENCY_CODE"
                .Type = GetType(CurrencyCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Currency Code"
                .Description = "Currency Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 5
                .AccessModifier = AccessModifiers.Read
            End With
            Schema.Add(CurrencyCodeInfo)

            Dim PriceBeginDateInfo As New DateValuePropertyInfo
            With PriceBeginDateInfo
                .Name = "PriceBeginDate"
                .ColumnName = "PRICE_BEGIN_DATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Price Begin Date"
                .Description = "Price Begin Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 6
                .AccessModifier = AccessModifiers.Read
            End With
            Schema.Add(PriceBeginDateInfo)

            ' PriceEndDate is the only date in the pricing data that is optional and not part of
            ' the key. PriceBeginDate, by contrast, is the sixth key field.
            Dim PriceEndDateInfo As New DateValuePropertyInfo
            With PriceEndDateInfo
                .Name = "PriceEndDate"
                .ColumnName = "PRICE_END_DATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Price End Date"
                .Description = "Price End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
            End With
            Schema.Add(PriceEndDateInfo)

            ' Price allows values from -9999999999.99 to 9999999999.99, that is, ten integer
            ' digits and two decimal places. Negative prices are within this range.
            Dim PriceInfo As New DecimalValuePropertyInfo
            With PriceInfo
                .Name = "Price"
                .ColumnName = "PRICE"
                .Type = GetType(Decimal)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Price"
                .Description = "Price"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = -9999999999.99D
                .MaxValue = 9999999999.99D
            End With
            Schema.Add(PriceInfo)

            ' AddedBy is required and limited to 20 characters. CreateNew stamps AddedOn but does
            ' not set AddedBy.
            Dim AddedByInfo As New StringValuePropertyInfo
            With AddedByInfo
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
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            Schema.Add(AddedByInfo)

            Dim AddedOnInfo As New DateValuePropertyInfo
            With AddedOnInfo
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
                .AccessModifier = AccessModifiers.Read
                ' DateTime.Now is evaluated here, once, when the schema is built, and not each
                ' time a record is created, so CreateNew sets AddedOn on each new record.
                .DefaultValue = System.DateTime.Now
            End With
            Schema.Add(AddedOnInfo)

            ' ChangedBy and ChangedOn are optional, so a newly created row may have neither.
            Dim ChangedByInfo As New StringValuePropertyInfo
            With ChangedByInfo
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
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            Schema.Add(ChangedByInfo)

            Dim ChangedOnInfo As New DateValuePropertyInfo
            With ChangedOnInfo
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
                .AccessModifier = AccessModifiers.Read
            End With
            Schema.Add(ChangedOnInfo)

            ' ConcurrencyId is required, defaults to 0 and uses the same twelve-digit range as the
            ' id fields. Nothing in this file changes its value.
            Dim ConcurrencyIdInfo As New LongValuePropertyInfo
            With ConcurrencyIdInfo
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
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(ConcurrencyIdInfo)

            ' Registers the finished schema with the collection. The property infos keep the order
            ' in which they were added.
            Schemas.Add(Schema)
        End Sub

        ''' <exclude />
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim itemType As Type
            ' The item type is resolved through App on each call, so the result follows the
            ' current interface mapping.
            itemType = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectPricing))
            ' FlattenHierarchy also finds a public Shared PropertyDescriptors that is declared on
            ' a base class of the item type. When the method has overloads, GetMethod throws
            ' AmbiguousMatchException.
            Dim method As MethodInfo = itemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If method Is Nothing Then
                ' Without such a method, the descriptors come from the standard TypeDescriptor
                ' view of the item type.
                Return TypeDescriptor.GetProperties(itemType)
            Else
                ' The method is invoked with no target and no arguments, so it must be Shared and
                ' take no parameters. If it returns anything other than a
                ' PropertyDescriptorCollection, CType throws.
                Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function
#End Region

    End Class

#End Region

    ''' <summary>
    ''' One row of the table. Each property reads or writes the field with its own name through the
    ''' base Getter and Setter, and converts the stored value with CType.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedMelsalinProjectPricing
        Inherits BusinessObject
        Implements IUserDefinedMelsalinProjectPricing
#Region "Constructor(s)"
        ''' <exclude/>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Attaches the item to a container but passes no DataRow, so the item starts without
            ' an existing row.
            MyBase.New(Container, Nothing)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' Wraps an existing DataRow, such as one loaded by Fill, inside the given container.
            MyBase.new(Container, Row)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Schema As ISchema)
            ' Builds the item from a schema alone, with no container.
            MyBase.New(Schema)
        End Sub
#Region "Serialization"
        ''' <exclude/>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region
#End Region

#Region "Properties"
        '''<exclude/>
        Public Overridable Property [ProjectId]() As Long Implements IUserDefinedMelsalinProjectPricing.ProjectId
            Get
                ' The name passed to Getter and Setter must match the Name registered in
                ' InitializeSchema, here "ProjectId".
                Return CType(Getter("ProjectId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ProjectId", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [ProductId]() As Long Implements IUserDefinedMelsalinProjectPricing.ProductId
            Get
                Return CType(Getter("ProductId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ProductId", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [RateStructure]() As String Implements IUserDefinedMelsalinProjectPricing.RateStructure
            Get
                ' RateStructure is a key field of at most 24 characters. The value is stored as
                ' given.
                Return CType(Getter("RateStructure"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RateStructure", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [RateCode]() As String Implements IUserDefinedMelsalinProjectPricing.RateCode
            Get
                Return CType(Getter("RateCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RateCode", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [CurrencyCode]() As ICode Implements IUserDefinedMelsalinProjectPricing.CurrencyCode
            Get
                ' Returns the code object itself. CurrencyCodeString below exposes only its text.
                Return CType(Getter("CurrencyCode"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("CurrencyCode", Value)
            End Set
        End Property

        '''<exclude/>
        Public Overridable Property [CurrencyCodeString]() As String Implements IUserDefinedMelsalinProjectPricing.CurrencyCodeString
            Get
                Dim _Code As ICode
                ' Reads the field directly rather than through the CurrencyCode property. It
                ' returns an empty string when no code object is set, and otherwise the object's
                ' Code text.
                _Code = CType(Me.Getter("CurrencyCode"), ICode)
                If _Code Is Nothing Then
                    Return String.Empty
                Else
                    Return _Code.Code
                End If
            End Get
            Set(ByVal value As String)
                ' The new code is looked up through the list of the code object that is already
                ' set, so a code must be present first. If CurrencyCode is Nothing, calling List
                ' throws NullReferenceException, even though the getter returns an empty string in
                ' that case.
                Me.CurrencyCode = Me.CurrencyCode.List(value).ToCodeObject
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [PriceBeginDate]() As Date Implements IUserDefinedMelsalinProjectPricing.PriceBeginDate
            Get
                Return CType(Getter("PriceBeginDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("PriceBeginDate", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [PriceEndDate]() As Date Implements IUserDefinedMelsalinProjectPricing.PriceEndDate
            Get
                ' PriceEndDate is optional. If Getter returns Nothing, CType gives the default
                ' Date value rather than throwing.
                Return CType(Getter("PriceEndDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("PriceEndDate", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [Price]() As Decimal Implements IUserDefinedMelsalinProjectPricing.Price
            Get
                ' If Getter returns Nothing, CType gives 0 for Price. The schema default for Price
                ' is also 0.
                Return CType(Getter("Price"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("Price", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [AddedBy]() As String Implements IUserDefinedMelsalinProjectPricing.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [AddedOn]() As Date Implements IUserDefinedMelsalinProjectPricing.AddedOn
            Get
                ' New items are stamped in CreateNew. Setting AddedOn here overwrites that stamp.
                Return CType(Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [ChangedBy]() As String Implements IUserDefinedMelsalinProjectPricing.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [ChangedOn]() As Date Implements IUserDefinedMelsalinProjectPricing.ChangedOn
            Get
                ' ChangedOn is optional, like PriceEndDate, so a row that has never been changed
                ' may hold no value here.
                Return CType(Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property
        '''<exclude/>
        Public Overridable Property [ConcurrencyId]() As Long Implements IUserDefinedMelsalinProjectPricing.ConcurrencyId
            Get
                ' The schema default is 0, and no code in this file increments the value.
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property
#End Region

    End Class
End Namespace
