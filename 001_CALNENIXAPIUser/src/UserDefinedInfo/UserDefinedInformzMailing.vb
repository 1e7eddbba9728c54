' Defines a typed business-object collection, and its item class, for rows of the
' USR_INFORMZ_MAILING table, built on the CALNENIX API core base classes. InitializeClass resolves
' the concrete list and item types from their interfaces. InitializeSchema then describes each
' column, its limits and the one-to-many link to a child social-post collection keyed on
' MailingInstanceId. Fill narrows the base filter to one MailingInstanceId before loading, and
' AddNew chains CreateNew, Add and Item. Each item property reads and writes through the base
' Getter and Setter by a name string that must match the Name of a schema entry.
#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports System
Imports System.Data
Imports System.ComponentModel

#End Region

Namespace UserDefinedInfo

#Region "UserDefinedInformzMailings Class"

    ''' <summary>
    ''' Collection of mailing records. The Shadows members below wrap the untyped base members, so
    ''' callers pass and receive IUserDefinedInformzMailing rather than IBusinessObject.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedInformzMailings
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements UserDefinedInfo.IUserDefinedInformzMailings

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Used when the collection is a child of another business object. A Name given here is
        ''' kept, because InitializeClass only fills in the default when Name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor. It only hands info and context to the base, so any field
        ''' added to this class is not restored by this code.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Initializer"

        ''' <summary>
        ''' Sets the identity the base class works with. The Name check keeps a caller-supplied
        ''' name, and an empty one becomes "UserDefinedInformzMailings". _ListInterface must be set
        ''' here before InitializeSchema reads its FullName.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then
                Name = "UserDefinedInformzMailings"
            End If
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(UserDefinedInfo.IUserDefinedInformzMailings)
            ' The concrete list and item types come from the interface lookup in [Global].App
            ' rather than from GetType on these classes. The types actually used are whatever that
            ' lookup returns for each interface.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(UserDefinedInfo.IUserDefinedInformzMailing)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "IUserDefinedInformzMailings Implementation"

        ''' <summary>
        ''' Typed, bounds-checked indexer. For a collection of 3 items, indexes 0 to 2 return the
        ''' cast item, while -1 or 3 return Nothing instead of throwing. And does not short-circuit,
        ''' so both comparisons always run, and neither has side effects.
        ''' </summary>
        Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As UserDefinedInfo.IUserDefinedInformzMailing Implements UserDefinedInfo.IUserDefinedInformzMailings.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), UserDefinedInfo.IUserDefinedInformzMailing)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads only the rows for one mailing instance by replacing the filter and then calling
        ''' the parameterless base Fill.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MailingInstanceId As Int32) Implements UserDefinedInfo.IUserDefinedInformzMailings.Fill

            ' Reset runs first, so criteria left over from an earlier Fill do not combine with the
            ' new id.
            Filter.Reset()
            ' The id is sent as its string form, so 42 becomes "42". The column name used is the
            ' property name MailingInstanceId from the schema, not the database column.
            Filter.Add("MailingInstanceId", CStr(MailingInstanceId))
            Me.Fill()

        End Sub

        ''' <summary>
        ''' Returns the new item's index on the assumption that the base appends to the end. Adding
        ''' to a collection of 2 items makes Count 3 and returns 2.
        ''' </summary>
        Public Overridable Shadows Function Add(ByVal Item As UserDefinedInfo.IUserDefinedInformzMailing) As Integer Implements UserDefinedInfo.IUserDefinedInformzMailings.Add

            MyBase.Add(CType(Item, API.Core.IBusinessObject))
            Return Count - 1

        End Function

        Public Overridable Shadows Function AddNew() As UserDefinedInfo.IUserDefinedInformzMailing Implements UserDefinedInfo.IUserDefinedInformzMailings.AddNew

            ' Creates the item, appends it, then looks it up again by the index that Add returned.
            ' In an empty collection, Add returns 0 and Item(0) hands back the same new object.
            Return Item(Add(CreateNew()))

        End Function

        ''' <summary>
        ''' Builds an item without adding it to the collection; callers that want it stored must
        ''' pass it to Add or use AddNew.
        ''' </summary>
        Public Shadows Function CreateNew() As UserDefinedInfo.IUserDefinedInformzMailing Implements UserDefinedInfo.IUserDefinedInformzMailings.CreateNew

            Dim oItem As UserDefinedInfo.IUserDefinedInformzMailing = CType(MyBase.BaseCreateNew(), UserDefinedInfo.IUserDefinedInformzMailing)
            ' This runs after BaseCreateNew returns, so it overwrites whatever AddedOn value the
            ' base applied. Each created item therefore gets the clock time of this call.
            oItem.AddedOn = Date.Now
            Return oItem

        End Function

        ''' <summary>
        ''' Casts to the base IBusinessObject type so the base Remove can match the item.
        ''' </summary>
        Public Overridable Shadows Sub Remove(ByVal Item As UserDefinedInfo.IUserDefinedInformzMailing) Implements UserDefinedInfo.IUserDefinedInformzMailings.Remove

            MyBase.Remove(CType(Item, API.Core.IBusinessObject))

        End Sub

#End Region

#Region "Schema"

        ''' <summary>
        ''' This method initializes the collection schema for the collection.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' Builds one schema for the whole collection. Each property entry maps a property
            ' Name, which Getter and Setter use, to a ColumnName in the table. Entries carry type,
            ' caption, required flag, key position and value limits.
            Dim oSchema As API.Core.ISchema = New API.Core.Schema
            ' Reads _ListInterface, which InitializeClass fills. If this ran before
            ' InitializeClass, FullName would be read from Nothing and throw.
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Informz Mailing"
            oSchema.TableName = "USR_INFORMZ_MAILING"
            oSchema.DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.Table

            Dim oValue As API.Core.StringValuePropertyInfo
            Dim oDateValue As API.Core.DateValuePropertyInfo

            ' MailingInstanceId is the only entry with a nonzero KeyPosition, so it alone forms
            ' the key. The child relationship below joins on the same name.
            Dim oIntegerValue As New API.Core.IntegerValuePropertyInfo
            With oIntegerValue
                .Name = "MailingInstanceId"
                .ColumnName = "MAILING_INSTANCE_ID"
                .Type = GetType(System.Int32)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Mailing Instance ID"
                .Description = "Mailing Instance ID"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal

                ' Allows any value with up to nine digits of either sign. For example, 999999999
                ' is in range, but 1000000000 is not, although it still fits in an Int32.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            oSchema.Add(oIntegerValue)

            ' Mailing Name
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "MailingName"
                .ColumnName = "MAILING_NAME"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Mailing Name"
                .Description = "Mailing Name"
                .IsValueType = True
                .IsRequired = True
                ' The Unicode text columns here are capped at 4000 characters. BrandName, which is
                ' not Unicode, is capped at 8000.
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 4000

            End With
            oSchema.Add(oValue)


            ' From Address
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "FromEmailAddress"
                .ColumnName = "FROM_EMAIL_ADDRESS"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "From Email Address"
                .Description = "From Email Address"
                .IsValueType = True
                .IsRequired = True
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 4000

            End With
            oSchema.Add(oValue)


            ' From Friendly Name
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "FriendlyFrom"
                .ColumnName = "FRIENDLY_FROM"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Friendly From"
                .Description = "Friendly From"
                .IsValueType = True
                .IsRequired = True
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 4000

            End With
            oSchema.Add(oValue)

            'TemplateName
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "TemplateName"
                .ColumnName = "TEMPLATE_NAME"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Template Name"
                .Description = "Template Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 4000

            End With
            oSchema.Add(oValue)

            ' IsAbTestingUsed
            Dim oBooleanValue As New API.Core.BooleanValuePropertyInfo
            With oBooleanValue
                .Name = "IsAbTestingUsed"
                .ColumnName = "IS_AB_TESTING_USED"
                .Type = GetType(System.Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Is Ab Testing Used"
                .Description = "Is Ab Testing Used"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                ' A new record starts with A/B testing off unless the flag is set.
                .DefaultValue = False

            End With
            oSchema.Add(oBooleanValue)

            ' AddedBy
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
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
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                ' AddedBy and ChangedBy are non-Unicode and limited to 20 characters, so longer
                ' operator names exceed the limit.
                .MaxLength = 20

            End With
            oSchema.Add(oValue)

            ' AddedOn
            oDateValue = New API.Core.DateValuePropertyInfo
            With oDateValue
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
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                ' Date.Now is evaluated once, when this schema is built, so CreateNew sets AddedOn
                ' to the time each record is created.
                .DefaultValue = Date.Now

            End With
            oSchema.Add(oDateValue)

            ' ChangedBy
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy, ChangedOn and SendDate are the only optional value properties, so a
                ' newly added record can be valid before it is ever modified or sent.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 20

            End With
            oSchema.Add(oValue)

            ' ChangedOn
            oDateValue = New API.Core.DateValuePropertyInfo
            With oDateValue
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
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal

            End With
            oSchema.Add(oDateValue)

            ' Concurrency ID
            Dim oLongValue As New API.Core.LongValuePropertyInfo
            With oLongValue
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Concurrency ID"
                .Description = "Concurrency ID"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                ' Starts at 0 and allows up to twelve nines, which is past the Int32 maximum of
                ' 2147483647. That is why this entry uses Int64 and the property uses Long.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oLongValue)

            ' Brand Name
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "BrandName"
                .ColumnName = "BRAND_NAME"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Brand Name"
                .Description = "Brand Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 8000

            End With
            oSchema.Add(oValue)

            ' TargetGroupNames
            oValue = New API.Core.StringValuePropertyInfo
            With oValue
                .Name = "TargetGroupNames"
                .ColumnName = "TARGET_GROUP_NAMES"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Target Group Names"
                .Description = "Target Group Names"
                .IsValueType = True
                .IsRequired = True
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
                .MaxLength = 4000

            End With
            oSchema.Add(oValue)

            oDateValue = New API.Core.DateValuePropertyInfo
            With oDateValue
                .Name = "SendDate"
                .ColumnName = "SEND_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal

                .Caption = "Send Date"
                .Description = "Send Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal

            End With
            oSchema.Add(oDateValue)

            'UserDefinedInformzMailingSocialPosts
            Dim oListValue As New API.Core.ListPropertyInfo
            With oListValue
                .Name = "UserDefinedInformzMailingSocialPosts"
                .Type = GetType(UserDefinedInfo.IUserDefinedInformzMailingSocialPosts)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ChildCollection
                .IsValueType = False
                .Relationship.TargetCollectionInterface = GetType(UserDefinedInfo.IUserDefinedInformzMailingSocialPosts)
                .Relationship.MinOccurs = 0
                .Relationship.MaxOccurs = 0
                ' Pairs this record's MailingInstanceId with the child's MailingInstanceId and
                ' flags it as a primary-key member. Changing the key name here without changing
                ' the child schema would break the join.
                .Relationship.Add(New API.Core.RelationshipPair("MailingInstanceId", "MailingInstanceId", True, CALNENIX.Enumerations.ValuePropogationFlags.PrimaryKeyMember))
                .Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OneToMany
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal

            End With
            oSchema.Add(oListValue)

            ' The schema only takes effect once it is added to Schemas; the entries built above
            ' are not registered individually.
            Schemas.Add(oSchema)

        End Sub


#End Region

#Region "PropertyDescriptors"

        ''' <summary>
        ''' Shared, so it works without an instance. It returns the item type's own descriptor list
        ''' when that type offers one.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

            Dim ItemType As System.Type = [Global].App.GetAPITypeForInterface(GetType(UserDefinedInfo.IUserDefinedInformzMailing))

            ' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class
            ' of the item type be found as well.
            Dim primitive As Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If primitive Is Nothing Then
                ' When no such method exists, this falls back to the standard component-model
                ' properties of the resolved item type.
                Return TypeDescriptor.GetProperties(ItemType)
            Else
                ' Invoked with Nothing as the target and no arguments, because the method found is
                ' Shared and parameterless.
                Return CType(primitive.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class

#End Region

#Region "UserDefinedInformzMailing Class"

    ''' <summary>
    ''' One mailing record. It has no fields of its own; every value lives in the base object and is
    ''' reached by schema property name.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedInformzMailing
        Inherits API.Core.BusinessObject
        Implements UserDefinedInfo.IUserDefinedInformzMailing


#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an item that belongs to a collection but has no DataRow, passing Nothing for the
        ''' row.
        ''' </summary>
        Public Sub New(ByVal Container As API.Core.IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Creates an item tied to its collection and to an existing DataRow, both handed to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal Container As API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        ''' <summary>
        ''' Every property follows the same pattern. Getter and Setter take the schema entry's Name,
        ''' not its ColumnName, so renaming a property here requires the same change in
        ''' InitializeSchema.
        ''' </summary>
        Public Overridable Property MailingInstanceId() As Int32 Implements UserDefinedInfo.IUserDefinedInformzMailing.MailingInstanceId
            Get
                ' If Getter returns Nothing, CType yields 0 for Int32, False for Boolean, the
                ' default Date for Date and Nothing for String.
                Return CType(Me.Getter("MailingInstanceId"), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me.Setter("MailingInstanceId", Value)
            End Set
        End Property
        Public Overridable Property MailingName() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.MailingName
            Get
                Return CType(Me.Getter("MailingName"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("MailingName", Value)
            End Set
        End Property
        Public Overridable Property FromEmailAddress() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.FromEmailAddress
            Get
                Return CType(Me.Getter("FromEmailAddress"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("FromEmailAddress", Value)
            End Set
        End Property
        Public Overridable Property FriendlyFrom() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.FriendlyFrom
            Get
                Return CType(Me.Getter("FriendlyFrom"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("FriendlyFrom", Value)
            End Set
        End Property
        Public Overridable Property TemplateName() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.TemplateName
            Get
                Return CType(Me.Getter("TemplateName"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("TemplateName", Value)
            End Set
        End Property
        Public Overridable Property IsAbTestingUsed() As Boolean Implements UserDefinedInfo.IUserDefinedInformzMailing.IsAbTestingUsed
            Get
                Return CType(Me.Getter("IsAbTestingUsed"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me.Setter("IsAbTestingUsed", Value)
            End Set
        End Property
        Public Overridable Property AddedBy() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.AddedBy
            Get
                Return CType(Me.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property
        ''' <summary>
        ''' CreateNew sets this value for items built through the collection; items built by these
        ''' constructors directly do not get that step.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements UserDefinedInfo.IUserDefinedInformzMailing.AddedOn
            Get
                Return CType(Me.Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Property ChangedBy() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.ChangedBy
            Get
                Return CType(Me.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property
        ''' <summary>
        ''' ChangedOn is optional in the schema. An unset value read here comes back as whatever the
        ''' Getter result converts to, for example the default Date when the Getter returns Nothing.
        ''' </summary>
        Public Overridable Property ChangedOn() As Date Implements UserDefinedInfo.IUserDefinedInformzMailing.ChangedOn
            Get
                Return CType(Me.Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property
        ''' <summary>
        ''' Long matches the Int64 schema entry. Passing a value outside 0 to 999999999999 goes
        ''' beyond the schema's declared limits.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements UserDefinedInfo.IUserDefinedInformzMailing.ConcurrencyId
            Get
                Return CType(Me.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property
        Public Overridable Property BrandName() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.BrandName
            Get
                Return CType(Me.Getter("BrandName"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("BrandName", Value)
            End Set
        End Property
        Public Overridable Property TargetGroupNames() As String Implements UserDefinedInfo.IUserDefinedInformzMailing.TargetGroupNames
            Get
                Return CType(Me.Getter("TargetGroupNames"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("TargetGroupNames", Value)
            End Set
        End Property
        ''' <summary>
        ''' SendDate is optional in the schema, so callers reading it cannot rely on a set date for
        ''' records that have not been sent.
        ''' </summary>
        Public Overridable Property SendDate() As Date Implements UserDefinedInfo.IUserDefinedInformzMailing.SendDate
            Get
                Return CType(Me.Getter("SendDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("SendDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read-only: the child list is obtained through Getter under the relationship name from
        ''' the schema and is never assigned here. It has no Implements clause, so it is reached
        ''' through this class type rather than through IUserDefinedInformzMailing.
        ''' </summary>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedInformzMailingSocialPosts() As UserDefinedInfo.IUserDefinedInformzMailingSocialPosts
            Get
                Return CType(Me.Getter("UserDefinedInformzMailingSocialPosts"), UserDefinedInfo.IUserDefinedInformzMailingSocialPosts)
            End Get
        End Property
    End Class

#End Region

End Namespace
