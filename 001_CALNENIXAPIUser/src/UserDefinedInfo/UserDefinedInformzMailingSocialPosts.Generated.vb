Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

''' --------------------------------------------------------------------------------
''' Class	 : UserDefinedInformzMailingSocialPosts
''' 
''' --------------------------------------------------------------------------------
<Serializable()> _
Public Class UserDefinedInformzMailingSocialPosts
	Inherits BusinessObjectCollection
	Implements IUserDefinedInformzMailingSocialPosts

#Region "Constructors"

    ''' <summary>
    ''' The four constructors pass their arguments straight to the base collection; InitializeClass
    ''' supplies the names and types this collection needs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Deserialization constructor required for a Serializable type rebuilt from SerializationInfo;
    ''' the stored state goes to the base collection unchanged.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.new(info, context)
    End Sub

#End Region

#Region "Initialization"

    Protected Overrides Sub InitializeClass()

        'define the name of the collection
        If Me.Name.Length = 0 Then
            ' This is set only when no name was given, so a name passed to New(Name, ParentObject)
            ' is kept.
            Me.Name = "UserDefinedInformzMailingSocialPosts"
        End If

        'define the namespace enumeration
        Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo

		'define the list interface and list type
        _ListInterface = GetType(IUserDefinedInformzMailingSocialPosts)
        ' List and item types are resolved from their interfaces through App rather than named
        ' directly.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

		'define the item interface and item type
		_ItemInterface = GetType(IUserDefinedInformzMailingSocialPost)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)

	End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Indexed client side access to records within the list.
    ''' </summary>
    ''' <param name="nIndex">The sequential index of the record within the collection to return.</param>
    ''' <remarks></remarks>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedInformzMailingSocialPost Implements IUserDefinedInformzMailingSocialPosts.Item
        Get
            ' An out-of-range index returns Nothing instead of throwing; with 3 items, indexes -1
            ' and 3 both give Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedInformzMailingSocialPost)
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region "Functions"

    ''' <summary>
    ''' Provides the ability to fill the collection based on parameters.
    ''' </summary>
    ''' <param name="MailingInstanceId">MailingInstanceId</param>
    ''' <param name="SocialSiteName">SocialSiteName</param>
    ''' <param name="SocialAccountName">SocialAccountName</param>
    ''' <remarks></remarks>
    Public Overridable Overloads Sub Fill(ByVal MailingInstanceId As System.Int32, ByVal SocialSiteName As System.String, ByVal SocialAccountName As System.String) Implements IUserDefinedInformzMailingSocialPosts.Fill

        'add parameters
        Me.Filter.Reset()
        ' Reset first so values from an earlier Fill do not narrow this one. Filter values go in
        ' as text, so an id of 42 is passed as "42". The three filters are the three key columns
        ' of the schema.
        Me.Filter.Add("MailingInstanceId", CStr(MailingInstanceId))
        Me.Filter.Add("SocialSiteName", SocialSiteName)
        Me.Filter.Add("SocialAccountName", SocialAccountName)

        'now fill
        Me.Fill()
        
    End Sub

	''' <summary>
    ''' Adds an infrastructure object to the collection.
    ''' </summary>
    ''' <remarks></remarks>
	Public Overridable Function Add(ByVal Item As IUserDefinedInformzMailingSocialPost) As Integer Implements IUserDefinedInformzMailingSocialPosts.Add

		'add the object
		MyBase.Add(Item)
		' The returned index assumes the base Add appends at the end; adding to a collection of 2
		' returns 2.
		Return Me.Count - 1
        
	End Function

    ''' <summary>
    ''' Creates a new instance of a infrastructure object within the collection and returns a reference to it.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function AddNew() As IUserDefinedInformzMailingSocialPost Implements IUserDefinedInformzMailingSocialPosts.AddNew
        ' CreateNew builds the item, Add appends it and gives its index, and the indexer returns
        ' that same entry.
        Return Me.Item(Add(CreateNew))
    End Function

    ''' <summary>
    ''' Creates a new business instance.
    ''' </summary>
    ''' <returns>The new instance.</returns>
    ''' <remarks></remarks>
    Public Function CreateNew() As IUserDefinedInformzMailingSocialPost Implements IUserDefinedInformzMailingSocialPosts.CreateNew
        ' CType throws InvalidCastException if the base returns an object that does not implement
        ' the item interface.
        Dim NewItem As IUserDefinedInformzMailingSocialPost = CType(MyBase.BaseCreateNew(), IUserDefinedInformzMailingSocialPost)
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function

	''' <summary>
    ''' Removes an infrastructure object from the collection.
    ''' </summary>
    ''' <remarks></remarks>
	Public Overridable Sub Remove(ByVal Item As IUserDefinedInformzMailingSocialPost) Implements IUserDefinedInformzMailingSocialPosts.Remove

		MyBase.Remove(Item)

	End Sub   

#End Region

#Region "Database"

    ''' <summary>
    ''' Initialize the schema.
    ''' </summary>
    ''' <remarks>This must be implemented by all business objects or object collections.</remarks>
    Protected Overrides Sub InitializeSchema()

        'get schema
        Dim Schema As ISchema = New Schema()
        ' This relies on InitializeClass having already set _ListInterface; otherwise FullName is
        ' read on Nothing and throws.
        Schema.Name = _ListInterface.FullName
        Schema.ItemCaption = "Informz Mailing Social Post"
        Schema.TableName = "USR_INFORMZ_MAILING_SOCIAL_POST"
        Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		'CALNENIX BusinessObject

            'MailingInstanceId:  Mailing Instance Id
            Dim MailingInstanceId As New IntegerValuePropertyInfo
            With MailingInstanceId
                .Name = "MailingInstanceId"
                .ColumnName = "MAILING_INSTANCE_ID"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Mailing Instance Id"
                .Description = "Mailing Instance Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Key positions 1 to 3 make MailingInstanceId, SocialSiteName and
                ' SocialAccountName the composite key, in that order.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Assembly
                ' Nine-digit limits, narrower than the Int32 range of about ±2.1 billion.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.Add(MailingInstanceId)

            'SocialSiteName:  Social Site Name
            Dim SocialSiteName As New StringValuePropertyInfo
            With SocialSiteName
                .Name = "SocialSiteName"
                .ColumnName = "SOCIAL_SITE_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Social Site Name"
                .Description = "Social Site Name"
                .IsValueType = True
                .IsRequired = True
                ' At two bytes per character, 4000 Unicode characters here and 8000 non-Unicode
                ' characters for SocialAccountName both come to 8000 bytes.
                .Unicode = True
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Assembly
                .MaxLength = 4000
            End With
            Schema.Add(SocialSiteName)

            'SocialAccountName:  Social Account Name
            Dim SocialAccountName As New StringValuePropertyInfo
            With SocialAccountName
                .Name = "SocialAccountName"
                .ColumnName = "SOCIAL_ACCOUNT_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Social Account Name"
                .Description = "Social Account Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(SocialAccountName)

            'NumberOfClicks:  Number Of Clicks
            Dim NumberOfClicks As New IntegerValuePropertyInfo
            With NumberOfClicks
                .Name = "NumberOfClicks"
                .ColumnName = "NUMBER_OF_CLICKS"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Number Of Clicks"
                .Description = "Number Of Clicks"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Position 0 marks a column outside the key.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.Add(NumberOfClicks)

            'AddedBy:  Added By
            Dim AddedBy As New StringValuePropertyInfo
            With AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
                .MaxLength = 20
            End With
            Schema.Add(AddedBy)

            'AddedOn:  Added On
            Dim AddedOn As New DateValuePropertyInfo
            With AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
                ' Date.Now is evaluated once, when InitializeSchema runs, not each time a row is
                ' created, so CreateNew sets AddedOn to the time each row is created.
                .DefaultValue = Date.Now
            End With
            Schema.Add(AddedOn)

            'ChangedBy:  Modified By
            Dim ChangedBy As New StringValuePropertyInfo
            With ChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are optional, unlike AddedBy and AddedOn.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
                .MaxLength = 20
            End With
            Schema.Add(ChangedBy)

            'ChangedOn:  Modified On
            Dim ChangedOn As New DateValuePropertyInfo
            With ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
            End With
            Schema.Add(ChangedOn)

            'ConcurrencyId:  Concurrency ID
            Dim ConcurrencyId As New LongValuePropertyInfo
            With ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.PersistentProperty
                .Caption = "Concurrency ID"
                .Description = "Concurrency ID"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Assembly
                ' Starts at 0 and is limited to twelve digits, 999,999,999,999, well inside Int64.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(ConcurrencyId)

        'add the schema to the collection
        Me.Schemas.Add(Schema)

	End Sub

    ''' <summary>
    ''' Gets the property descriptor collection for design-time object implementation.
    ''' </summary>
    ''' <remarks>This function is only needed as a convienence. Implement the TypeDescriptionProvider in business objects if this functionality is desired.</remarks>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        ' The item type's own public static PropertyDescriptors method is preferred, including one
        ' inherited from a base type through FlattenHierarchy.
        Dim ItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedInformzMailingSocialPost))
        Dim DesignerAccessMethod As Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
        If DesignerAccessMethod Is Nothing Then
            ' Without such a method, the descriptors come from standard TypeDescriptor reflection.
            Return TypeDescriptor.GetProperties(ItemType)
        Else
            ' The method is static and takes no arguments, so it is invoked with no target and no
            ' parameters.
            Return CType(DesignerAccessMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

#End Region

End Class

End Namespace
