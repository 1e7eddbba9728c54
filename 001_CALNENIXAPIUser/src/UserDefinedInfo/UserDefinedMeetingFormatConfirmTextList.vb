' Keeps a typed, serializable list of meeting-format confirmation-text records on top of a generic
' business-object collection. InitializeClass names the list and resolves its concrete list and
' item types from their interfaces. InitializeSchema then maps each item property to a column of
' one table. Fill narrows loading by event format, start date and language. Add, AddNew,
' CreateNew, Remove and the indexer convert between the typed item interface and the base
' IBusinessObject. The shared PropertyDescriptors reports the item type's properties for data
' binding without needing an instance.
Namespace UserDefinedInfo
<Global.System.Serializable()> _
Public Class UserDefinedMeetingFormatConfirmTextList
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList

#Region " Constructors "

    ''' <summary>
    ''' Every constructor only forwards its arguments to the base. The (info, context) overload
    ''' hands serialization data to the base so a serialized list can be rebuilt.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()

        ' Only an empty name is replaced by the default, so a name that is already set, for
        ' example through the Name constructor, is kept.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedMeetingFormatConfirmTextList"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USER
        Me._ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList)
        ' The concrete list and item types are looked up from their interfaces at run time rather
        ' than named here, so whatever type GetAPITypeForInterface returns is what this list works
        ' with.
        Me._ListType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ListInterface)
        Me._ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText)
        Me._ItemType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Object Implementation "

    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.Item

        Get
            ' An index outside 0 to Items.Count - 1 returns Nothing instead of throwing. With
            ' three items, indexes -1 and 3 both give Nothing, and index 2 gives the last item.
            If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                Return CType(MyBase.Item(nIndex), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText)
            Else
                Return Nothing
            End If
        End Get

    End Property

    ''' <summary>
    ''' Fill sets the same three properties that carry a nonzero KeyPosition in InitializeSchema,
    ''' then loads through the base parameterless Fill.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal EventFormat As String, ByVal StartDate As Date, ByVal Language As String) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.Fill

        ' Clearing first stops criteria from an earlier call from piling up with the new ones.
        Me.Filter.Reset()
        Me.Filter.Add("EventFormat", EventFormat)
        ' CStr formats the date using the current culture's settings, so the filter text for the
        ' same StartDate can differ between threads with different cultures.
        Me.Filter.Add("StartDate", CStr(StartDate))
        Me.Filter.Add("Language", Language)
        Me.Fill()

    End Sub

    ''' <summary>
    ''' The base Add takes IBusinessObject, so the item is widened before delegating. The returned
    ''' Count - 1 is the last position. With two items before the call, it returns 2, which is the
    ''' new item's index when the base appends.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText) As Integer Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.Add

        MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
        Return Me.Count - 1

    End Function

    Public Overridable Overloads Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.AddNew

        ' CreateNew builds and stamps the item, Add appends it and gives back its index, and the
        ' default Item property returns it typed. Because that index is Count - 1 after an add,
        ' the indexer's out-of-range Nothing path is not reached here.
        Return Me(Me.Add(Me.CreateNew))

    End Function

    Public Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.CreateNew

        ' CreateNew only builds an item and does not add it to the list; callers must pass it to
        ' Add, as AddNew does. CType throws InvalidCastException if the base returns an object
        ' that does not implement the item interface.
        Dim objItem As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText = CType(MyBase.BaseCreateNew, CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText)
        objItem.AddedOn = Date.Now
        Return objItem

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmTextList.Remove

        ' The item is widened to IBusinessObject so the base Remove can be used; what happens when
        ' the item is not in the list is left to the base.
        MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))

    End Sub

    ''' <summary>
    ''' Builds a single schema for the table and registers it in Schemas. Properties with a nonzero
    ''' KeyPosition are EventFormat 1, StartDate 2 and Language 4. EndDate, ConfirmText and the
    ''' audit columns have 0.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

        Dim objSchema As CALNENIX.API.Core.ISchema
        Dim objEventFormat As CALNENIX.API.Core.CodePropertyInfo
        Dim objStartDate As CALNENIX.API.Core.DateValuePropertyInfo
        Dim objEndDate As CALNENIX.API.Core.DateValuePropertyInfo
        Dim objLanguage As CALNENIX.API.Core.CodePropertyInfo
        Dim objConfirmText As CALNENIX.API.Core.StringValuePropertyInfo
        Dim objAddedBy As CALNENIX.API.Core.StringValuePropertyInfo
        Dim objAddedOn As CALNENIX.API.Core.DateValuePropertyInfo
        Dim objChangedBy As CALNENIX.API.Core.StringValuePropertyInfo
        Dim objChangedOn As CALNENIX.API.Core.DateValuePropertyInfo
        Dim objConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo

        ' Create schema.
        objSchema = New CALNENIX.API.Core.Schema
        ' The schema name comes from _ListInterface, so InitializeClass must already have set that
        ' field when this runs.
        objSchema.Name = Me._ListInterface.FullName
        objSchema.ItemCaption = "Mtg Format Confirm Text"
        objSchema.TableName = "USR_MTG_FORMAT_CONFIRM_TEXT"
        objSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.TABLE

        ' Define Schema properties.
        objEventFormat = New CALNENIX.API.Core.CodePropertyInfo
        With objEventFormat
            ' Set PropertyInfo values:
            .Name = "EventFormat"
            .ColumnName = "EVENT_FORMAT"
            .Type = GetType(CALNENIX.API.Core.AppCode)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.CodeValue
            .Caption = "Event Format"
            .Description = "Event Format"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC

            ' These two parameters, Subsystem MTG and Type EVENT_FORMAT, qualify which application
            ' codes the EventFormat value refers to.
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "MTG", False))
            .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "EVENT_FORMAT", False))
        End With
        ' Add PropertyInfo:
        objSchema.Add(objEventFormat)

        objStartDate = New CALNENIX.API.Core.DateValuePropertyInfo
        With objStartDate
            ' Set PropertyInfo values:
            .Name = "StartDate"
            .ColumnName = "START_DATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Start Date"
            .Description = "Start Date"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC
        End With
        ' Add PropertyInfo:
        objSchema.Add(objStartDate)

        objEndDate = New CALNENIX.API.Core.DateValuePropertyInfo
        With objEndDate
            ' Set PropertyInfo values:
            .Name = "EndDate"
            .ColumnName = "END_DATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "End Date"
            .Description = "End Date"
            .IsValueType = True
            ' EndDate is optional and has no key position, so two rows with the same format, start
            ' date and language are not told apart by their end dates.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC
        End With
        ' Add PropertyInfo:
        objSchema.Add(objEndDate)

        objLanguage = New CALNENIX.API.Core.CodePropertyInfo
        With objLanguage
            ' Set PropertyInfo values:
            .Name = "Language"
            .ColumnName = "LANGUAGE"
            ' Language is typed as AppLanguage rather than AppCode and, unlike EventFormat,
            ' carries no code parameters.
            .Type = GetType(CALNENIX.API.Core.AppLanguage)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.CodeValue
            .Caption = "Language"
            .Description = "Language"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC
        End With
        ' Add PropertyInfo:
        objSchema.Add(objLanguage)

        objConfirmText = New CALNENIX.API.Core.StringValuePropertyInfo
        With objConfirmText
            ' Set PropertyInfo values:
            .Name = "ConfirmText"
            .ColumnName = "CONFIRM_TEXT"
            .Type = GetType(String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Confirm Text"
            .Description = "Confirm Text"
            .IsValueType = True
            ' ConfirmText is optional and sets no MaxLength, unlike AddedBy and ChangedBy.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC
        End With
        ' Add PropertyInfo:
        objSchema.Add(objConfirmText)

        ' AddedBy is required and limited to 20 characters. ChangedBy further down has the same
        ' limit but is optional.
        objAddedBy = New CALNENIX.API.Core.StringValuePropertyInfo
        With objAddedBy
            ' Set PropertyInfo values:
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC

            ' Set schema type specific values:
            .MaxLength = 20
        End With
        ' Add PropertyInfo:
        objSchema.Add(objAddedBy)

        ' Date.Now is read once, when this schema is built, not when each row is added, so
        ' CreateNew sets AddedOn to the time each item is created.
        objAddedOn = New CALNENIX.API.Core.DateValuePropertyInfo
        With objAddedOn
            ' Set PropertyInfo values:
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC

            ' Set schema type specific values:
            .DefaultValue = Date.Now
        End With
        ' Add PropertyInfo:
        objSchema.Add(objAddedOn)

        objChangedBy = New CALNENIX.API.Core.StringValuePropertyInfo
        With objChangedBy
            ' Set PropertyInfo values:
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC

            ' Set schema type specific values:
            .MaxLength = 20
        End With
        ' Add PropertyInfo:
        objSchema.Add(objChangedBy)

        objChangedOn = New CALNENIX.API.Core.DateValuePropertyInfo
        With objChangedOn
            ' Set PropertyInfo values:
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC
        End With
        ' Add PropertyInfo:
        objSchema.Add(objChangedOn)

        objConcurrencyId = New CALNENIX.API.Core.LongValuePropertyInfo
        With objConcurrencyId
            ' Set PropertyInfo values:
            .Name = "ConcurrencyId"
            ' ConcurrencyId is required and starts at 0.
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PUBLIC

            ' Set schema type specific values:
            .DefaultValue = 0
            .MinValue = 0
            ' This literal is larger than Integer.MaxValue, so Visual Basic types it as Long,
            ' which matches the Long property type.
            .MaxValue = 999999999999
        End With
        ' Add PropertyInfo:
        objSchema.Add(objConcurrencyId)

        ' Add Schema.
        Schemas.Add(objSchema)

    End Sub

    ''' <summary>
    ''' Shared, so the item properties can be described without creating a list. The concrete item
    ''' type is resolved from the item interface, and a public static PropertyDescriptors method is
    ''' searched for, including inherited ones through FlattenHierarchy.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

        Dim objType As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText))
        Dim objMethod As System.Reflection.MethodInfo = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)

        If (objMethod Is Nothing) Then
            ' When the item type has no such method, the standard TypeDescriptor properties of
            ' that type are returned instead.
            Return System.ComponentModel.TypeDescriptor.GetProperties(objType)
        Else
            ' The method is invoked as static with no arguments. If the method found takes
            ' parameters, Invoke throws TargetParameterCountException, and a non-matching return
            ' type fails the CType cast.
            Return CType(objMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If

    End Function

#End Region

End Class
End Namespace
