' Holds a list of survey demographic items and describes the USR_SURVEY_DEMOGRAPHICS table that
' they map to. InitializeClass sets the list and item interfaces and resolves each one to a
' concrete type through App. InitializeSchema then builds the column map under the list
' interface's name, so those fields must be set first. Fill narrows loading to one key through the
' shared Filter. CreateNew, Add, AddNew and Remove cast between the item interface and
' IBusinessObject so that the base collection handles storage. PropertyDescriptors gives binding
' code the item type's property list without needing an instance.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Reflection

Imports CALNENIX.API.Core
Imports CALNENIX.Data
Imports CALNENIX.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.Utility

Namespace UserDefinedInfo

    ''' <summary>
    ''' Serializable works with the SerializationInfo constructor below, which passes the rebuild to
    ''' BusinessObjectCollection.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSurveyDemographices
        Inherits BusinessObjectCollection
        Implements IUserDefinedSurveyDemographices

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Passes the two organization identifiers straight to the base collection.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Creates a named collection under ParentObject; InitializeClass keeps a given Name and
        ''' only fills in an empty one.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize "

        ''' <summary>
        ''' Called by the class constructor and sets schema properties for the class/table.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub InitializeClass()

            ' An empty Name falls back to "UserDefinedSurveyDemographices"; a non-empty one, such
            ' as one passed with ParentObject, is kept as given.
            If Name.Length = 0 Then
                Name = "UserDefinedSurveyDemographices"
            End If

            'Set om/db namespace value
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefined

            'Set the interface type
            _ListInterface = GetType(IUserDefinedSurveyDemographices)
            ' The concrete list type is looked up from the interface rather than named here, so
            ' App decides which class implements IUserDefinedSurveyDemographices.
            _ListType = App.GetAPITypeForInterface(_ListInterface)

            'Set the item base interface type
            _ItemInterface = GetType(IUserDefinedSurveyDemographics)
            ' Same lookup for items: the singular IUserDefinedSurveyDemographics is the type that
            ' the indexer, CreateNew and PropertyDescriptors cast to or resolve from.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region " Indexer "

        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyDemographics Implements IUserDefinedSurveyDemographices.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing: with three items, index
                ' 3 or -1 yields Nothing, while indexes 0 to 2 return items.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSurveyDemographics)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

#Region " Fill "

        ''' <summary>
        ''' Loads a collection of items based on the passed primary key values.
        ''' </summary>
        ''' <remarks>Values must be provided for each primary key field as defined in the schema.</remarks>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal DemographicCode As String, ByVal DemographicCategory As String) Implements IUserDefinedSurveyDemographices.Fill
            ' Reset clears criteria left by any earlier Fill, so each call loads only rows that
            ' match these four values.
            Filter.Reset()
            ' The four filter fields are exactly the properties with a non-zero KeyPosition in
            ' InitializeSchema (positions 1, 2, 3 and 5), which satisfies the remark's need for a
            ' value on every key field.
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' The filter takes string values, so the integer key is converted: SubcustomerId 5
            ' becomes "5".
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            Filter.Add("DemographicCode", DemographicCode)
            Filter.Add("DemographicCategory", DemographicCategory)
            ' The parameterless Fill overload performs the load with the filter just built.
            Fill()
        End Sub

#End Region

#Region " Add "

        ''' <summary>
        ''' Add a new item to the collection.
        ''' </summary>
        ''' <param name="Item">Item reference</param>
        ''' <returns>Index of added item</returns>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyDemographics) As Integer Implements IUserDefinedSurveyDemographices.Add
            ' The cast lets the base collection store the item as an IBusinessObject.
            MyBase.Add(CType(Item, IBusinessObject))
            ' Count - 1 is the last index after the base Add, so adding to a collection of two
            ' returns 2.
            Return Count - 1
        End Function

        ''' <summary>
        ''' Create a new object and add it directly to the collection.
        ''' </summary>
        ''' <remarks>Use <see cref="CreateNew"/> instead when you want to view object property values before deciding to add.</remarks>
        Public Overridable Function AddNew() As IUserDefinedSurveyDemographics Implements IUserDefinedSurveyDemographices.AddNew
            ' Creates the item, adds it, then reads it back through the indexer at the returned
            ' index, so the caller gets the reference held at that position.
            Return Me.Item(Me.Add(Me.CreateNew()))
        End Function

#End Region

#Region " Create "

        ''' <summary>
        ''' Create a new object reference in preparation for addition to the collection.
        ''' </summary>
        ''' <returns>Item object reference.</returns>
        Public Function CreateNew() As IUserDefinedSurveyDemographics Implements IUserDefinedSurveyDemographices.CreateNew
            ' The base builds the object, which is cast to the item interface; nothing is added to
            ' the collection here, so the caller decides whether to call Add.
            Dim NewItem As IUserDefinedSurveyDemographics = CType(MyBase.BaseCreateNew(), IUserDefinedSurveyDemographics)
            ' AddedOn is stamped with the time of this call, so each new item's timestamp comes
            ' from when CreateNew runs.
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function

#End Region

#Region " Remove "

        ''' <summary>
        ''' Removes by reference through the base collection; the cast reaches the base overload
        ''' that takes IBusinessObject.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyDemographics) Implements IUserDefinedSurveyDemographices.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

#End Region

#Region " Schema definition "

        Protected Overrides Sub InitializeSchema()

            ' The schema is named after the list interface's full name, so InitializeClass must
            ' have set _ListInterface before this method runs.
            Dim schema As ISchema = New Schema
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "Survey Demographics"
            schema.TableName = "USR_SURVEY_DEMOGRAPHICS"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim MasterCustomerIdProperty As New StringValuePropertyInfo
            With MasterCustomerIdProperty
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition orders the key columns, with MasterCustomerId first; a property with
                ' KeyPosition 0 is not part of the key. MaxLength limits the id to 12 characters.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            schema.Add(MasterCustomerIdProperty)

            Dim SubcustomerIdProperty As New IntegerValuePropertyInfo
            With SubcustomerIdProperty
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
                .AccessModifier = AccessModifiers.Public
                ' SubcustomerId defaults to 0 and must lie between 0 and 999 inclusive.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            schema.Add(SubcustomerIdProperty)

            ' DemographicCode is typed AppSubcode, while DemographicCategory below is an AppCode
            ' with the same Subsystem and Type parameters.
            Dim DemographicCodeProperty As New CodePropertyInfo
            With DemographicCodeProperty
                .Name = "DemographicCode"
                .ColumnName = "DEMOGRAPHIC_CODE"
                .Type = GetType(AppSubcode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Demographic Code"
                .Description = "Demographic Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Public
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SURVEY_DEMOGRAPHIC", False))
                ' Only this Code parameter carries True, and its value DEMOGRAPHIC_CATEGORY is the
                ' column name of the DemographicCategory property defined below.
                .Parameters.Add(New CodeParameter("Code", "DEMOGRAPHIC_CATEGORY", True))
            End With
            schema.Add(DemographicCodeProperty)

            Dim AssignedYnProperty As New BooleanValuePropertyInfo
            With AssignedYnProperty
                .Name = "AssignedYn"
                .ColumnName = "ASSIGNED_YN"
                .Type = GetType(System.Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Assigned Yn"
                .Description = "Assigned Yn"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = False
            End With
            schema.Add(AssignedYnProperty)

            Dim DemographicCategoryProperty As New CodePropertyInfo
            With DemographicCategoryProperty
                .Name = "DemographicCategory"
                .ColumnName = "DEMOGRAPHIC_CATEGORY"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Demographic Category"
                .Description = "Demographic Category"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Category takes key position 5 and no property uses 4, so the key is
                ' MasterCustomerId, SubcustomerId, DemographicCode and DemographicCategory, in
                ' that order.
                .KeyPosition = 5
                .AccessModifier = AccessModifiers.Public
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SURVEY_DEMOGRAPHIC", False))
            End With
            schema.Add(DemographicCategoryProperty)

            ' StartDate and EndDate are optional and carry no default or range.
            Dim StartDateProperty As New DateValuePropertyInfo
            With StartDateProperty
                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            schema.Add(StartDateProperty)

            Dim EndDateProperty As New DateValuePropertyInfo
            With EndDateProperty
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            schema.Add(EndDateProperty)

            Dim AddedByProperty As New StringValuePropertyInfo
            With AddedByProperty
                .Name = "AddedBy"
                ' AddedBy maps to ADDOPER and is required, at most 20 characters; the ChangedBy
                ' and ChangedOn pair below maps to MODOPER and MODDATE and is optional.
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            schema.Add(AddedByProperty)

            Dim AddedOnProperty As New DateValuePropertyInfo
            With AddedOnProperty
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
                .AccessModifier = AccessModifiers.Public
                ' Date.Now is evaluated once, when this schema is built, so CreateNew sets AddedOn
                ' to the time each row is created.
                .DefaultValue = Date.Now
            End With
            schema.Add(AddedOnProperty)

            Dim ChangedByProperty As New StringValuePropertyInfo
            With ChangedByProperty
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
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            schema.Add(ChangedByProperty)

            Dim ChangedOnProperty As New DateValuePropertyInfo
            With ChangedOnProperty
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
                .AccessModifier = AccessModifiers.Public
            End With
            schema.Add(ChangedOnProperty)

            Dim ConcurrencyIdProperty As New LongValuePropertyInfo
            With ConcurrencyIdProperty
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
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' ConcurrencyId is required and must stay between 0 and 999999999999, starting at
                ' 0.
                .MaxValue = 999999999999
            End With
            schema.Add(ConcurrencyIdProperty)
            ' The schema is registered only after all of its properties have been added, so the
            ' collection receives the complete column list at once.
            Me.Schemas.Add(schema)

        End Sub

#End Region

#Region " Property Descriptor Collection"

        ''' <summary>
        ''' Get the property descriptor collection.
        ''' </summary>
        ''' <returns>PropertyDescriptorCollection</returns>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

            Dim t As Type
            Dim m As MethodInfo

            ' Resolves the concrete item type from the same interface InitializeClass uses;
            ' because the method is Shared, no collection instance is needed.
            t = App.GetAPITypeForInterface(GetType(IUserDefinedSurveyDemographics))
            ' FlattenHierarchy also finds a public static PropertyDescriptors declared on a base
            ' class of the item type.
            m = t.GetMethod("PropertyDescriptors", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.FlattenHierarchy)
            ' Without such a method, TypeDescriptor reflects the item type's properties. With one,
            ' the method is invoked with no arguments and its result is cast to
            ' PropertyDescriptorCollection.
            If m Is Nothing Then
                Return TypeDescriptor.GetProperties(t)
            Else
                Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class

End Namespace
