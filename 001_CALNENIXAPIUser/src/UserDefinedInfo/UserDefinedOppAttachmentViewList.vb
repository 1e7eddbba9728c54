' Exposes the read-only database view USR_OPP_ATTACHMENT_VW as a typed collection of
' IUserDefinedOppAttachmentView items, built on the core BusinessObjectCollection. InitializeClass
' records the list and item interfaces and resolves their concrete types through
' App.GetAPITypeForInterface. InitializeSchema then uses those fields to describe every view
' column as a read-only property. Callers load rows with Fill(documentId, opportunityId), which
' rebuilds the shared Filter before calling the base Fill. The typed members (indexer, Add,
' AddNew, CreateNew, Remove) cast to and from the base collection, and the shared
' PropertyDescriptors gives property metadata without needing a list instance.
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.User.UserDefinedInfo

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedOppAttachmentViewList
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedOppAttachmentViewList


#Region " Constructors "

    ''' <summary>
    ''' Parameterless constructor; the base class does all setup.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a list scoped to an organization and organization unit, both passed unchanged to the
    ''' base constructor.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates a list under a parent business object with the given name; InitializeClass keeps
    ''' that name because it only fills in a default when the name is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor with the standard signature used alongside the Serializable
    ''' attribute; it only forwards info and context to the base class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Class Initialization "

    ''' <summary>
    ''' Sets the identity and type fields that the rest of the class reads; InitializeSchema takes
    ''' _ListInterface.FullName, so these fields must be set before the schema is built.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If (Me.Name.Length = 0) Then
        Me.Name = "UserDefinedOppAttachmentViewList"
      End If
      CALNENIXNamespace = NamespaceEnum.UserInfo
      _ListInterface = GetType(IUserDefinedOppAttachmentViewList)
      ' The concrete list type is looked up from the interface, so _ListInterface has to be
      ' assigned on the line above first; the same order holds for _ItemInterface and _ItemType
      ' below.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedOppAttachmentView)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub


    ''' <summary>
    ''' Bounds-checked typed indexer: an index outside 0..Count-1 returns Nothing instead of
    ''' throwing, e.g. with three items both -1 and 3 give Nothing, and 2 gives the last item.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppAttachmentView Implements IUserDefinedOppAttachmentViewList.Item
      Get
        If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedOppAttachmentView)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Loads the rows for one document and opportunity pair; the filter names are the schema
    ''' property names CustomerRelatedDocumentId and OpportunityId, not the column names
    ''' CUS_RELATED_DOC_ID and OPPORTUNITY_ID.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal OpportunityId As Long) Implements IUserDefinedOppAttachmentViewList.Fill

      ' Clears criteria left over from an earlier Fill on this list, so repeated calls do not pile
      ' up filter entries.
      Filter.Reset()

      ' Ids are added as strings through CStr, e.g. 42 becomes "42"; both criteria must be in
      ' place before the parameterless Fill overload is called below.
      Filter.Add("CustomerRelatedDocumentId", CStr(CustomerRelatedDocumentId))
      Filter.Add("OpportunityId", CStr(OpportunityId))

      Fill()

    End Sub


    ''' <summary>
    ''' Appends the item through the base collection and returns Count - 1, the position of the last
    ''' element; e.g. adding to a list of two returns 2.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedOppAttachmentView) As Integer Implements IUserDefinedOppAttachmentViewList.Add

      MyBase.Add(Item)

      Return Me.Count - 1

    End Function

    ''' <summary>
    ''' Chains three steps: CreateNew builds an item, Add appends it and returns its position, and
    ''' the typed indexer reads the item back at that position.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedOppAttachmentView Implements IUserDefinedOppAttachmentViewList.AddNew

      Return Me(Me.Add(CreateNew()))

    End Function

    ''' <summary>
    ''' Builds a new item through the base factory and casts it to the item interface; the item is
    ''' not added to the list until Add is called.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedOppAttachmentView Implements IUserDefinedOppAttachmentViewList.CreateNew

      Return CType(MyBase.BaseCreateNew, IUserDefinedOppAttachmentView)

    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedOppAttachmentView) Implements IUserDefinedOppAttachmentViewList.Remove

      MyBase.Remove(Item)

    End Sub

    ''' <summary>
    ''' Builds the single schema for this list: it is named after the list interface, points at
    ''' USR_OPP_ATTACHMENT_VW as a view, and holds one property info per column that maps a property
    ''' Name to a ColumnName, CLR type, required flag and limits. Every column is marked ReadOnly.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim mySchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema

      mySchema.Name = _ListInterface.FullName
      mySchema.ItemCaption = "USR_OPP_ATTACHMENT_VW"
      mySchema.TableName = "USR_OPP_ATTACHMENT_VW"
      mySchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

      ' CustomerRelatedDocumentId has KeyPosition 1, so it is the first key part; its allowed
      ' range is 0 to 999999999999, twelve digits, with 0 as the default.
      Dim LongPropertyInfo1 As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
      With LongPropertyInfo1
        .Name = "CustomerRelatedDocumentId"
        .ColumnName = "CUS_RELATED_DOC_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Cus Related Doc Id"
        .Description = "Cus Related Doc Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      mySchema.Add(LongPropertyInfo1)
      ' KeyPosition 0 here and on most later columns means the column is not part of the key; the
      ' customer id is limited to 12 characters.
      Dim StringPropertyInfo1 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo1
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      mySchema.Add(StringPropertyInfo1)
      ' Sub-customer id is an Int32 limited to 0..999, three digits, unlike the Int64 id columns.
      Dim IntegerPropertyInfo1 As CALNENIX.API.Core.IntegerValuePropertyInfo = New CALNENIX.API.Core.IntegerValuePropertyInfo
      With IntegerPropertyInfo1
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      mySchema.Add(IntegerPropertyInfo1)
      ' Document code is required and limited to 24 characters; the subcode that follows has the
      ' same length but is optional.
      Dim StringPropertyInfo2 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo2
        .Name = "RelatedDocumentCode"
        .ColumnName = "RELATED_DOC_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Code"
        .Description = "Related Doc Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      mySchema.Add(StringPropertyInfo2)
      Dim StringPropertyInfo3 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo3
        .Name = "RelatedDocumentSubcode"
        .ColumnName = "RELATED_DOC_SUBCODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Subcode"
        .Description = "Related Doc Subcode"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      mySchema.Add(StringPropertyInfo3)
      ' Description is required and limited to 255 characters.
      Dim StringPropertyInfo4 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo4
        .Name = "RelatedDocumentDescription"
        .ColumnName = "RELATED_DOC_DESCR"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Descr"
        .Description = "Related Doc Descr"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 255
      End With
      mySchema.Add(StringPropertyInfo4)
      ' Path allows up to 8000 characters, the same limit used for the opportunity code and
      ' description columns further down.
      Dim StringPropertyInfo5 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo5
        .Name = "RelatedDocumentPath"
        .ColumnName = "RELATED_DOC_PATH"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Path"
        .Description = "Related Doc Path"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      mySchema.Add(StringPropertyInfo5)
      ' Date properties set no DefaultValue, MinValue or MaxValue, unlike the numeric properties;
      ' this one is optional.
      Dim DatePropertyInfo1 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
      With DatePropertyInfo1
        .Name = "RelatedDocumentDate"
        .ColumnName = "RELATED_DOC_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Date"
        .Description = "Related Doc Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      End With
      mySchema.Add(DatePropertyInfo1)
      ' The document year is held as an optional string of up to 24 characters, not as a number.
      Dim StringPropertyInfo6 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo6
        .Name = "RelatedDocumentYear"
        .ColumnName = "RELATED_DOC_YEAR"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Related Doc Year"
        .Description = "Related Doc Year"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      mySchema.Add(StringPropertyInfo6)
      ' The audit columns ADDOPER and ADDDATE are exposed as AddedBy and AddedOn; both are
      ' required, while ChangedBy and ChangedOn are optional.
      Dim StringPropertyInfo7 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo7
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Addoper"
        .Description = "Addoper"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      mySchema.Add(StringPropertyInfo7)
      Dim DatePropertyInfo2 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
      With DatePropertyInfo2
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Adddate"
        .Description = "Adddate"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      End With
      mySchema.Add(DatePropertyInfo2)
      Dim StringPropertyInfo8 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo8
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Modoper"
        .Description = "Modoper"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      mySchema.Add(StringPropertyInfo8)
      Dim DatePropertyInfo3 As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
      With DatePropertyInfo3
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Moddate"
        .Description = "Moddate"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      End With
      mySchema.Add(DatePropertyInfo3)
      ' Concurrency id is required and uses the same 0..999999999999 range and 0 default as the
      ' other Int64 ids.
      Dim LongPropertyInfo2 As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
      With LongPropertyInfo2
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      mySchema.Add(LongPropertyInfo2)
      ' Comments is an optional string limited to 255 characters.
      Dim StringPropertyInfo9 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo9
        .Name = "Comments"
        .ColumnName = "COMMENTS"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Comments"
        .Description = "Comments"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 255
      End With
      mySchema.Add(StringPropertyInfo9)
      ' The property name keeps the UserDefined prefix, but the caption and description read only
      ' Opportunity Code.
      Dim StringPropertyInfo10 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo10
        .Name = "UserDefinedOpportunityCode"
        .ColumnName = "USR_OPPORTUNITY_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Opportunity Code"
        .Description = "Opportunity Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      mySchema.Add(StringPropertyInfo10)
      Dim StringPropertyInfo11 As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
      With StringPropertyInfo11
        .Name = "Description"
        .ColumnName = "DESCRIPTION"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Description"
        .Description = "Description"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      mySchema.Add(StringPropertyInfo11)
      ' OpportunityId carries KeyPosition 18, the only nonzero key position besides
      ' CustomerRelatedDocumentId's 1; these two are the fields Fill filters on.
      Dim LongPropertyInfo3 As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
      With LongPropertyInfo3
        .Name = "OpportunityId"
        .ColumnName = "OPPORTUNITY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Concrete
        .Caption = "Opportunity Id"
        .Description = "Opportunity Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 18
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      mySchema.Add(LongPropertyInfo3)
      ' The schema is registered only after all of its property infos have been added.
      Me.Schemas.Add(mySchema)
    End Sub

#End Region

    ''' <summary>
    ''' Shared so that property metadata for the item type is available without a list instance. It
    ''' resolves the concrete item type, prefers a public static PropertyDescriptors method on it,
    ''' and otherwise falls back to the standard TypeDescriptor properties.
    ''' </summary>
    Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      Dim returnType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedOppAttachmentView))

      Dim Method As System.Reflection.MethodInfo

      ' FlattenHierarchy together with Static lets the lookup also find a public static
      ' PropertyDescriptors method declared on a base class of the item type.
      Method = returnType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

      If Method Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(returnType)
      Else
        ' Invoked with a null target because the method is static, and with no arguments, so the
        ' found method must take no parameters; its result is cast to a
        ' PropertyDescriptorCollection.
        Return CType(Method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

    End Function

  End Class

End Namespace
