' Holds a collection of UserDefinedCourseShortText entries and declares the schema that maps them
' to the USR_COURSE_SHORT_TEXT table. InitializeClass resolves the list and item types from their
' interfaces, and InitializeSchema builds one property description per item property, with the
' four key columns numbered in order. Fill loads entries by setting a filter on those four keys
' and handing off to the base Fill, while CreateNew, AddNew, Add and Remove wrap the base
' collection methods with typed signatures. The shared PropertyDescriptors method describes the
' mapped item type's properties without an instance.
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedCourseShortTextList
    Inherits BusinessObjectCollection
    Implements IUserDefinedCourseShortTextList

#Region " Construction "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, _
                   ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, _
                   ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
      ' Name is set only when it is still empty, so a name given to the Name/ParentObject
      ' constructor is kept.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedCourseShortTextList"
      Me.CALNENIXNamespace = 33
      _ListInterface = GetType(IUserDefinedCourseShortTextList)
      ' The concrete list and item types come from App's mapping for each interface rather than
      ' being fixed here; PropertyDescriptors uses the same mapping.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedCourseShortText)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region " UserDefinedCourseShortTextList Interface "

    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseShortText Implements IUserDefinedCourseShortTextList.Item
      Get
        ' Any index outside 0 to Count - 1 returns Nothing instead of throwing; with three items,
        ' both Item(3) and Item(-1) give Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedCourseShortText)
        Else
          Return Nothing
        End If
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, _
                                ByVal OrganizationUnitId As String, _
                                ByVal CourseCode As String, _
                                ByVal Language As String) _
                                Implements IUserDefinedCourseShortTextList.Fill
      ' Reset clears earlier conditions, so a second Fill on the same list filters by these four
      ' values only. The four names are the schema's key parts 1 to 4, and Language is passed as
      ' its code text rather than as the code object the item holds.
      Filter.Reset()
      Filter.Add("OrganizationId", OrganizationId)
      Filter.Add("OrganizationUnitId", OrganizationUnitId)
      Filter.Add("CourseCode", CourseCode)
      Filter.Add("Language", Language)
      Fill()
    End Sub

    Public Overridable Function Add(ByVal Item As IUserDefinedCourseShortText) As Integer Implements IUserDefinedCourseShortTextList.Add
      MyBase.Add(CType(Item, IBusinessObject))
      ' The returned index assumes the base appends at the end: with two items already present,
      ' Count becomes 3 and 2 is returned.
      Return Me.Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedCourseShortText Implements IUserDefinedCourseShortTextList.AddNew
      ' CreateNew builds an item with AddedOn set, Add puts it in the list and returns its index,
      ' and Item reads it back from that index.
      Return Me.Item(Me.Add(CreateNew()))
    End Function

    ''' <summary>
    ''' CreateNew does not add the item to this list; callers that need it in the list use AddNew,
    ''' or pass the result to Add.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedCourseShortText Implements IUserDefinedCourseShortTextList.CreateNew
      Dim oItem As IUserDefinedCourseShortText = CType(MyBase.BaseCreateNew(), IUserDefinedCourseShortText)
      oItem.AddedOn = System.DateTime.Now
      Return oItem
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedCourseShortText) Implements IUserDefinedCourseShortTextList.Remove
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

#End Region

#Region " UserDefinedCourseShortTextInfo "

    ''' <summary>
    ''' Each block here supplies the name that the item class passes to Getter and Setter, its
    ''' column in USR_COURSE_SHORT_TEXT, and its rules, so adding a property to the item means
    ''' adding a matching block here. The schema Name is read from _ListInterface, so
    ''' InitializeClass must have run first.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim oSchema As ISchema = New Schema
      Dim oDateProp As DateValuePropertyInfo
      Dim oIdProp As StringValuePropertyInfo

      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "Course Text"
      oSchema.TableName = "USR_COURSE_SHORT_TEXT"
      oSchema.DatabaseObjectType = 0

      oIdProp = New StringValuePropertyInfo
      With oIdProp
        .Name = "OrganizationId"
        .PropertyType = PropertyTypeEnum.Value
        .ColumnName = "ORG_ID"
        .Type = GetType(System.String)
        .Caption = "Org Id"
        .Description = "Org Id"
        ' KeyPosition values 1 to 4 on OrganizationId, OrganizationUnitId, CourseCode and Language
        ' mark the composite key in that order; every other property uses 0.
        .KeyPosition = 1
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        .MaxLength = 8000
      End With
      oSchema.Add(oIdProp)

      oIdProp = New StringValuePropertyInfo
      With oIdProp
        .Name = "OrganizationUnitId"
        .PropertyType = PropertyTypeEnum.Value
        .ColumnName = "ORG_UNIT_ID"
        .Type = GetType(System.String)
        .Caption = "Org Unit Id"
        .Description = "Org Unit Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        .MaxLength = 8000
      End With
      oSchema.Add(oIdProp)

      oIdProp = New StringValuePropertyInfo()
      With oIdProp
        .Name = "CourseCode"
        .PropertyType = PropertyTypeEnum.Value
        .ColumnName = "COURSE_CODE"
        .Type = GetType(System.String)
        .Caption = "Course Code"
        .Description = "Course Code"
        .KeyPosition = 3
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        ' CourseCode allows 24 characters, the organization columns allow 8000, AddedBy and
        ' ChangedBy allow 20, and ShortText sets no MaxLength.
        .MaxLength = 24
      End With
      oSchema.Add(oIdProp)

      ' Language is described as an enum-style code property of type AppLanguage, which matches
      ' the item's ICode-typed Language property.
      Dim eProp As CodePropertyInfo = New CodePropertyInfo()
      With eProp
        .Name = "Language"
        .PropertyType = PropertyTypeEnum.Enum
        .ColumnName = "LANGUAGE"
        .Type = GetType(CALNENIX.API.Core.AppLanguage)
        .Caption = "Language"
        .Description = "Language"
        .KeyPosition = 4
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
      End With
      oSchema.Add(eProp)

      oIdProp = New StringValuePropertyInfo
      With oIdProp
        .Name = "ShortText"
        .PropertyType = PropertyTypeEnum.Value
        .ColumnName = "SHORT_TEXT"
        .Type = GetType(System.String)
        .Caption = "Text"
        .Description = "Text"
        .IsValueType = True
        ' ShortText is not required, so an entry can exist with only its key and audit values.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
      End With
      oSchema.Add(oIdProp)

      'Common To All Entities

      oIdProp = New StringValuePropertyInfo
      With oIdProp
        .PropertyType = PropertyTypeEnum.Value
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Caption = "Added By"
        .Description = "Added By"
        .Type = GetType(System.String)
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        .MaxLength = 20
      End With
      oSchema.Add(oIdProp)

      oDateProp = New DateValuePropertyInfo
      With oDateProp
        .PropertyType = PropertyTypeEnum.Value
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Caption = "Added On"
        .Description = "Added On"
        .Type = GetType(System.DateTime)
        .IsValueType = True
        ' AddedBy and AddedOn are required, while ChangedBy and ChangedOn are not, so a new entry
        ' needs only the added pair filled in.
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        ' The default is taken once, when this schema is built, so CreateNew sets AddedOn to the
        ' time each entry is created.
        .DefaultValue = System.DateTime.Now
      End With
      oSchema.Add(oDateProp)

      oIdProp = New StringValuePropertyInfo
      With oIdProp
        .PropertyType = PropertyTypeEnum.Value
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Caption = "Modified By"
        .Description = "Modified By"
        .Type = GetType(System.String)
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        .MaxLength = 20
      End With
      oSchema.Add(oIdProp)

      oDateProp = New DateValuePropertyInfo
      With oDateProp
        .PropertyType = PropertyTypeEnum.Value
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Caption = "Modified On"
        .Description = "Modified On"
        .Type = GetType(System.DateTime)
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
      End With
      oSchema.Add(oDateProp)

      Dim oProp As LongValuePropertyInfo
      oProp = New LongValuePropertyInfo
      With oProp
        .PropertyType = PropertyTypeEnum.Value
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .Type = GetType(System.Int64)
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadPublicWrite
        .DefaultValue = 0
        .MinValue = 0
        ' ConcurrencyId starts at 0 and is bounded from 0 to 999999999999, twelve nines, which is
        ' well inside the range of Int64.
        .MaxValue = 999999999999
      End With
      oSchema.Add(oProp)

      ' Registers the finished schema with the inherited Schemas collection.
      Schemas.Add(oSchema)
    End Sub

#End Region

#Region " Shared Methods "

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim oType As Type
      Dim oInfo As System.Reflection.MethodInfo

      oType = App.GetAPITypeForInterface(GetType(IUserDefinedCourseShortText))
      ' FlattenHierarchy lets the lookup find a public static PropertyDescriptors declared on a
      ' base class of the item type, not only on the type itself.
      oInfo = oType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static _
                                                     Or Reflection.BindingFlags.FlattenHierarchy)

      If oInfo Is Nothing Then
        ' If no such method exists, the code falls back to the standard TypeDescriptor description
        ' of the item type's properties.
        Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
      Else
        ' The method found is called as static, with no target and no arguments, so it must take
        ' no parameters; its result is cast to PropertyDescriptorCollection.
        Return CType(oInfo.Invoke(Nothing, Nothing), Global.System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

#End Region

  End Class

End Namespace
