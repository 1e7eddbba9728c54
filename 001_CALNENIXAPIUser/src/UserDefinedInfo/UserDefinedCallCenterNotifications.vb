' Holds a typed list of call-center notification rows stored in the USR_MRM_NOTIFICATION table,
' built on the generic BusinessObjectCollection. InitializeClass sets the collection's name and
' namespace, and resolves the list and item interfaces to concrete classes through
' App.GetAPITypeForInterface. InitializeSchema then reads _ListInterface, so it depends on
' InitializeClass having run first. The schema marks TopicCode, TopicSubcode and UserId as key
' positions 1 to 3, and the three-argument Fill filters on exactly those names before calling the
' parameterless Fill. AddNew chains CreateNew, Add and the indexer, so one call builds a row,
' stamps AddedOn, appends the row and returns it, while the shared PropertyDescriptors asks the
' concrete item class for its descriptors without needing an instance.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' Each typed member casts between IUserDefinedCallCenterNotification and IBusinessObject and
    ''' leaves storage to the base collection, so an item that does not implement the interface
    ''' fails at the cast in Item.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCallCenterNotifications
        Inherits BusinessObjectCollection
        Implements IUserDefinedCallCenterNotifications

#Region "Constructors"

        ''' <summary>
        ''' Has no body of its own; the base class's parameterless constructor still runs
        ''' implicitly, as it does for any VB constructor that does not call MyBase.New.
        ''' </summary>
        Public Sub New()
            ' do nothing
        End Sub

        ' constructor with org and orgunit
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ' constructor with parent and name
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that hands info and context to the base class; a field
        ''' declared in this class would not be read back unless it were restored here.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Class metadata"
        ' Set class info

        Protected Overrides Sub InitializeClass()
            '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_ImplementInitializeClass" language="vb"
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedCallCenterNotifications"

            ' Name gets its default only when it is empty, so a name already set before this runs
            ' is kept, while the namespace and the four type fields below are assigned on every
            ' call.
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedCallCenterNotifications)
            ' _ListType comes from App's interface-to-class lookup rather than from GetType(Me),
            ' so it is whatever class App maps to IUserDefinedCallCenterNotifications.
            _ListType = App.GetAPITypeForInterface(_ListInterface)

            _ItemInterface = GetType(IUserDefinedCallCenterNotification)
            ' The item interface goes through the same App lookup that PropertyDescriptors uses,
            ' so both resolve IUserDefinedCallCenterNotification to the same class.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Indexers"
        '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_Indexers" language="vb"
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCallCenterNotification Implements IUserDefinedCallCenterNotifications.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing: with 3 items, an nIndex
                ' of -1 or 3 returns Nothing, and 0 to 2 return items. And evaluates both
                ' comparisons, which is harmless here because neither comparison can throw.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    ' DirectCast does no conversion, so a stored item that does not implement
                    ' IUserDefinedCallCenterNotification raises InvalidCastException here.
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedCallCenterNotification)
                Else
                    Return Nothing
                End If
            End Get
        End Property
#End Region

#Region "Fill"

        ' fill on key - TopicCode, TopicSubcode, UserId
        '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_Fill" language="vb"
        Public Overridable Overloads Sub Fill(ByVal TopicCode As String, ByVal TopicSubcode As String, ByVal UserId As String) Implements IUserDefinedCallCenterNotifications.Fill
            ' Reset comes first so that filter entries from an earlier Fill are not combined with
            ' these; the three names match the schema's key properties in key order 1 to 3.
            Me.Filter.Reset()
            Me.Filter.Add("TopicCode", TopicCode)
            Me.Filter.Add("TopicSubcode", TopicSubcode)
            Me.Filter.Add("UserId", UserId)
            ' The parameterless Fill runs with the filter just built; a caller who needs other
            ' conditions has to set Me.Filter and call that overload directly, because this
            ' overload resets the filter.
            Fill()
        End Sub

#End Region

#Region "Add, Remove, AddNew, CreateNew"

        '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_CreateNewAndAdd" language="vb"
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedCallCenterNotification) As Integer Implements IUserDefinedCallCenterNotifications.Add
            ' The returned index is Count - 1, the last position: adding to a list of 4 items
            ' returns 4. AddNew passes this index straight into Item.
            MyBase.Add(DirectCast(Item, IBusinessObject))
            Return Me.Count - 1
        End Function


        Public Overridable Shadows Function AddNew() As IUserDefinedCallCenterNotification Implements IUserDefinedCallCenterNotifications.AddNew
            ' The order matters: CreateNew builds and stamps the item, Add appends it and returns
            ' its index, and Item reads it back; if that index fell outside the list, Item would
            ' return Nothing.
            Return Me.Item(Me.Add(Me.CreateNew()))
        End Function

        Public Shadows Function CreateNew() As IUserDefinedCallCenterNotification Implements IUserDefinedCallCenterNotifications.CreateNew
            ' BaseCreateNew returns the item untyped, and DirectCast raises InvalidCastException
            ' if it does not implement the item interface.
            Dim New_Item As IUserDefinedCallCenterNotification = DirectCast(MyBase.BaseCreateNew(), IUserDefinedCallCenterNotification)
            ' AddedOn takes local time from DateTime.Now, not UTC. CreateNew does not call Add
            ' itself, so the item stays outside the collection until Add or AddNew puts it there.
            New_Item.AddedOn = DateTime.Now
            Return New_Item
        End Function

        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedCallCenterNotification) Implements IUserDefinedCallCenterNotifications.Remove
            ' The explicit cast lets Option Strict accept the call to the base Remove, and it
            ' raises InvalidCastException if the item is not an IBusinessObject.
            MyBase.Remove(DirectCast(Item, IBusinessObject))
        End Sub


#End Region

#Region "Schema"

        ' return schema for this collection
        Protected Overrides Sub InitializeSchema()
            Dim New_Schema As Core.ISchema

            New_Schema = New Core.Schema
            ' This reads _ListInterface, so InitializeClass must already have set it; otherwise
            ' FullName is read from Nothing and a NullReferenceException follows.
            New_Schema.Name = _ListInterface.FullName
            '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_InitializeSchema" language="vb"
            New_Schema.ItemCaption = "MRM Notification"
            ' Rows map to the USR_MRM_NOTIFICATION table, and each property below pairs a .NET
            ' name with a column name, for example TopicCode with TOPIC_CODE.
            New_Schema.TableName = "USR_MRM_NOTIFICATION"
            New_Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' TopicCode, TopicSubcode and UserId carry KeyPosition 1, 2 and 3 and are all
            ' required; every later property uses KeyPosition 0.
            Dim Temp_CodePropertyInfo As New CALNENIX.API.Core.CodePropertyInfo
            With Temp_CodePropertyInfo
                .Name = "TopicCode"
                .ColumnName = "TOPIC_CODE"
                .Type = GetType(Core.AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Topic Code"
                .Description = "Topic Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' TopicCode and TopicSubcode pass the same Subsystem and Type parameter values,
                ' MRM and CALL_TOPIC.
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "MRM", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "CALL_TOPIC", False))
            End With
            New_Schema.Add(Temp_CodePropertyInfo)

            Dim Temp_CodeSubcodePropertyInfo As New CALNENIX.API.Core.CodePropertyInfo
            With Temp_CodeSubcodePropertyInfo
                .Name = "TopicSubcode"
                .ColumnName = "TOPIC_SUBCODE"
                .Type = GetType(Core.AppSubcode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Topic Subcode"
                .Description = "Topic Subcode"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "MRM", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "CALL_TOPIC", False))
                ' Only TopicSubcode has a Code parameter; its value is the TopicCode column name
                ' TOPIC_CODE, and its last argument is True, unlike every other parameter in this
                ' schema.
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Code", "TOPIC_CODE", True))
            End With
            New_Schema.Add(Temp_CodeSubcodePropertyInfo)

            Dim Temp_StringPropertyInfo As New StringValuePropertyInfo
            With Temp_StringPropertyInfo
                .Name = "UserId"
                .ColumnName = "USER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "User Id"
                .Description = "User Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' UserId, AddedBy and ChangedBy all share a MaxLength of 20.
                .MaxLength = 20
            End With
            New_Schema.Add(Temp_StringPropertyInfo)

            Dim Temp_BooleanPropertyInfo As New BooleanValuePropertyInfo
            With Temp_BooleanPropertyInfo
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Active Flag"
                .Description = "Active Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' ActiveFlag is optional and defaults to False.
                .DefaultValue = False
            End With
            New_Schema.Add(Temp_BooleanPropertyInfo)
            ' A new instance is created rather than editing the UserId entry already added to the
            ' schema, so that entry keeps its own settings.
            Temp_StringPropertyInfo = New StringValuePropertyInfo
            With Temp_StringPropertyInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required but gets no DefaultValue here, and CreateNew does not set
                ' it, unlike AddedOn.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            New_Schema.Add(Temp_StringPropertyInfo)

            Dim Temp_DatePropertyInfo As New DateValuePropertyInfo
            With Temp_DatePropertyInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = DateTime.Now
            End With
            ' AddedOn is required, while ChangedBy and ChangedOn after it are optional and have no
            ' default.
            New_Schema.Add(Temp_DatePropertyInfo)

            Temp_StringPropertyInfo = New StringValuePropertyInfo
            With Temp_StringPropertyInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            New_Schema.Add(Temp_StringPropertyInfo)

            Temp_DatePropertyInfo = New DateValuePropertyInfo
            With Temp_DatePropertyInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            End With
            New_Schema.Add(Temp_DatePropertyInfo)

            Dim Temp_LongPropertyInfo As New LongValuePropertyInfo
            With Temp_LongPropertyInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.String
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' ConcurrencyId defaults to 0 and is bounded from 0 to 999999999999, a 12-digit
                ' literal that VB types as Long because it exceeds the Integer range.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            New_Schema.Add(Temp_LongPropertyInfo)

            ' The schema is registered only after all nine properties have been added to it.
            Schemas.Add(New_Schema)
        End Sub
#End Region
#Region "PropertyDescriptors"
        '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedCallCenterNotifications.vb" task="UserDefinedCallCenterNotifications_PropertyDescriptors" language="vb"
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            ' Being Shared, this works without a collection instance; it resolves the item class
            ' through App, the same lookup InitializeClass uses for _ItemType.
            Dim objType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCallCenterNotification))
            ' FlattenHierarchy lets the search also find a public static PropertyDescriptors
            ' declared on a base class of the item type; GetMethod raises AmbiguousMatchException
            ' if more than one overload matches.
            Dim objMthod As System.Reflection.MethodInfo = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If objMthod Is Nothing Then
                ' When no such method exists, the descriptors come from
                ' TypeDescriptor.GetProperties on the item class.
                Return TypeDescriptor.GetProperties(objType)
            Else
                ' The method is invoked with Nothing as both target and arguments, which expects
                ' it to be static and parameterless, and a result of another type raises
                ' InvalidCastException at the cast.
                Return DirectCast(objMthod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function
#End Region

    End Class
End Namespace
