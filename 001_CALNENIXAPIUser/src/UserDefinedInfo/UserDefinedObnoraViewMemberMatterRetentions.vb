' Provides a typed, read-only list of member matter retention rows that can be loaded for a single
' matter. InitializeClass resolves the concrete list and item types from their interfaces.
' InitializeSchema then builds one schema that maps seven properties onto columns of the view,
' with MatterId as the key. Fill(MatterId) swaps the filter for a single MatterId criterion before
' loading. The typed Add, AddNew, CreateNew, Remove and Item members convert between the base
' IBusinessObject and the item interface. PropertyDescriptors gives design-time property data for
' whichever item type the application resolves.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Typed, read-only list over the USR_OBNORA_VW_MemberMatterRetention view. Each item is handed
''' out through IUserDefinedObnoraViewMembermatterretention, so callers never depend on the
''' concrete item class.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewMembermatterretentions
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedObnoraViewMembermatterretentions

    #Region "Constructors"
    Public Sub New()

        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the organisation and organisation unit identifiers straight to the base collection,
    ''' which stores them.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

        MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.new(info, context)
    End Sub


    #End Region

    #Region " InitializeClass "

    ''' <summary>
    ''' Initializes the class information for UserDefinedObnoraViewMembermatterretentions
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' The default name applies only when none was given, for example when no name came through
        ' the (Name, ParentObject) constructor.
        If Name.Length = 0 Then Name = "UserDefinedObnoraViewMembermatterretentions"
        CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
        _ListInterface = GetType(IUserDefinedObnoraViewMembermatterretentions)
        ' The types are looked up through the application from their interfaces rather than named
        ' here. InitializeSchema reads _ListInterface.FullName, so it depends on this method
        ' having run first.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewMembermatterretention)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMembermatterretention Implements IUserDefinedObnoraViewMembermatterretentions.Item
        Get
            ' An index outside the list returns Nothing instead of throwing. With 3 items, index 3
            ' or -1 gives Nothing, while index 2 returns the last item. Both comparisons are
            ' evaluated because And is not short-circuiting; both are cheap.
            If  nIndex >= 0 And nIndex <Items.Count Then Return CType(MyBase.Item(nIndex),IUserDefinedObnoraViewMembermatterretention) Else Return Nothing
        End Get
    End Property

    #End Region

    #Region " Custom Methods "

     Public Overridable Overloads Sub Fill(ByVal MatterId As Long) Implements IUserDefinedObnoraViewMembermatterretentions.Fill
      ' Reset clears criteria from any earlier call, so repeated Fill calls do not combine
      ' filters. The key is sent as text, so 42 becomes "42". The parameterless Fill that follows
      ' therefore sees only this criterion.
      Filter.Reset
      Filter.Add("MatterId",CStr(MatterId))
      Fill
     End Sub

#End Region

    ''' <summary>
    ''' Add a IUserDefinedObnoraViewMembermatterretention object to the collection.
    ''' </summary>
    ''' <param name="Item">The IUserDefinedObnoraViewMembermatterretention object to add.</param>
    ''' <returns>Position into which the IUserDefinedObnoraViewMembermatterretention was inserted.</returns>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMembermatterretention) As Integer Implements IUserDefinedObnoraViewMembermatterretentions.Add

        ' The returned position is taken as the last index after the add. With 2 items already
        ' present the new item's index is 2.
        MyBase.Add(Item)
        Return Count - 1
    End Function

    ''' <summary>
    ''' Add a new IUserDefinedObnoraViewMembermatterretention object to the collection.
    ''' </summary>
    ''' <returns>New IUserDefinedObnoraViewMembermatterretention object.</returns>
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewMembermatterretention Implements IUserDefinedObnoraViewMembermatterretentions.AddNew
        ' CreateNew builds the object, Add appends it and returns its index, and Item fetches it
        ' back typed as the item interface.
        Return Me.Item(Me.Add(CreateNew))
    End Function

    ''' <summary>
    ''' Create a new IUserDefinedObnoraViewMembermatterretention object
    ''' </summary>
    ''' <returns>A IUserDefinedObnoraViewMembermatterretention object</returns>
    Public  Overloads Function CreateNew() As IUserDefinedObnoraViewMembermatterretention Implements IUserDefinedObnoraViewMembermatterretentions.CreateNew
        ' CType on a reference type throws InvalidCastException if the created object does not
        ' implement the item interface.
        Return CType(BaseCreateNew(),IUserDefinedObnoraViewMembermatterretention)
    End Function

    ''' <summary>
    ''' Remove the IUserDefinedObnoraViewMembermatterretention object identified by the parameter.
    ''' </summary>
    ''' <param name="Item">The IUserDefinedObnoraViewMembermatterretention object to remove.</param>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMembermatterretention) Implements IUserDefinedObnoraViewMembermatterretentions.Remove

        ' The cast to IBusinessObject selects the base Remove overload rather than calling this
        ' one again.
        MyBase.Remove(CType(Item,IBusinessObject))
    End Sub


    #Region " Object Schema "

    #Region " InitializeSchema "

    ''' <summary>
    ''' Initializes the schema for Membermatterretentions
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

        Dim objSchema As ISchema

		objSchema = New Schema()
		' The schema is named after the list interface's full name and points both its caption and
		' table at the view.
		objSchema.Name = _ListInterface.FullName
		objSchema.ItemCaption = "USR_OBNORA_VW_MemberMatterRetention"
		objSchema.TableName = "USR_OBNORA_VW_MemberMatterRetention"
		objSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.ListInterface

        Dim objLongValuePropertyInfo As LongValuePropertyInfo

        objLongValuePropertyInfo = New LongValuePropertyInfo
        With objLongValuePropertyInfo
            .Name = "MatterId"
            .ColumnName = "MATTER_ID"
            .Type = GetType(Long)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Matter Id"
            .Description = "Matter Id"
            .IsValueType = True
			.IsRequired = True
            .Unicode = False
            ' MatterId is the only property given a nonzero key position; all other properties use
            ' 0. Its allowed range runs from 0 to 999999999999.
            .KeyPosition = 1
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
            .DefaultValue = 0
            .MinValue = CType(0,Long)
			.MaxValue = CType(999999999999,Long)
        End With
        objSchema.Add(objLongValuePropertyInfo)

        Dim objStringValuePropertyInfo As StringValuePropertyInfo

        objStringValuePropertyInfo = New StringValuePropertyInfo
        With objStringValuePropertyInfo
            .Name = "ServiceCode"
            .ColumnName = "SERVICE_CODE"
            .Type = GetType(String)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Service Code"
            .Description = "Service Code"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
            ' Service codes are limited to 24 characters.
            .MaxLength = 24
        End With
        objSchema.Add(objStringValuePropertyInfo)

        Dim objDateValuePropertyInfo As DateValuePropertyInfo

        objDateValuePropertyInfo = New DateValuePropertyInfo
        With objDateValuePropertyInfo
            .Name = "DateOpened"
            .ColumnName = "DATE_OPENED"
            .Type = GetType(Date)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Date Opened"
            .Description = "Date Opened"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
        End With
        objSchema.Add(objDateValuePropertyInfo)

        objDateValuePropertyInfo = New DateValuePropertyInfo
        With objDateValuePropertyInfo
            .Name = "DateClosed"
            .ColumnName = "DATE_CLOSED"
            .Type = GetType(Date)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Date Closed"
            .Description = "Date Closed"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
        End With
        objSchema.Add(objDateValuePropertyInfo)

        Dim objIntegerValuePropertyInfo As IntegerValuePropertyInfo

        objIntegerValuePropertyInfo = New IntegerValuePropertyInfo
        With objIntegerValuePropertyInfo
            .Name = "RetentionYears"
            .ColumnName = "RETENTION_YEARS"
            .Type = GetType(Integer)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Retention Years"
            .Description = "Retention Years"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
            ' The allowed range is symmetric, from -999999999 to 999999999.
            .MinValue = -999999999
			.MaxValue = 999999999
        End With
        objSchema.Add(objIntegerValuePropertyInfo)

        objDateValuePropertyInfo = New DateValuePropertyInfo
        With objDateValuePropertyInfo
            .Name = "DocumentDeleteDate"
            .ColumnName = "DOCUMENT_DELETE_DATE"
            .Type = GetType(Date)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Document Delete Date"
            .Description = "Document Delete Date"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
        End With
        objSchema.Add(objDateValuePropertyInfo)

        Dim objBooleanValuePropertyInfo As BooleanValuePropertyInfo

        objBooleanValuePropertyInfo = New BooleanValuePropertyInfo
        With objBooleanValuePropertyInfo
            .Name = "LitigationHold"
            .ColumnName = "LITIGATION_HOLD"
            .Type = GetType(Boolean)
			.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
            .Caption = "Litigation Hold"
            .Description = "Litigation Hold"
            .IsValueType = True
			.IsRequired = False
            .Unicode = False
            .KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Internal
            ' LitigationHold defaults to False.
            .DefaultValue = False
        End With
        objSchema.Add(objBooleanValuePropertyInfo)

        ' The schema is registered only after all seven properties have been added to it.
        Schemas.Add(objSchema)

    End Sub

    #End Region

    #End Region

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim objMethod As System.Reflection.MethodInfo
        ' The item type is resolved the same way as in InitializeClass, so the descriptors
        ' describe the actual item class.
        Dim objType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewMembermatterretention))
        ' FlattenHierarchy lets a public static PropertyDescriptors method inherited from a base
        ' class be found as well.
        objMethod = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        ' If the type has such a method, it is invoked with no arguments and its result is cast.
        ' Otherwise the standard TypeDescriptor reflection over the type's properties is used.
        If objMethod Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(objType) Else Return CType(objMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End Function

End Class
End Namespace
