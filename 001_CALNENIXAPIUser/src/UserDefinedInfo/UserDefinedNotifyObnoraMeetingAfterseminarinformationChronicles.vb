' Typed collection of IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle items built
' on BusinessObjectCollection and bound to the
' USR_NOTIFY_OBNORA_MTG_AfterSeminarInformation_CHRONICLE table. InitializeClass sets the name,
' the USR namespace, the list and item interfaces and their resolved concrete types.
' InitializeSchema uses the list interface afterwards, so the class setup must come first.
' Indexing, adding, creating and removing only cast between the item interface and IBusinessObject
' and delegate to the base.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles
    Inherits BusinessObjectCollection
    Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

    End Sub

    Protected Overrides Sub InitializeClass()
        ' A Name that is already non-empty is left as it is; only an empty one gets the class
        ' name.
        If Name.Length = 0 Then
            Name = "UserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles)
        ' Resolving through App.GetAPITypeForInterface means the concrete list and item types are
        ' whatever App maps to these interfaces.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles.Item
        Get
            ' Out-of-range indexes give Nothing, not an exception. With 2 items, indexes 0 and 1
            ' return items, while 2 or -1 return Nothing, so callers must check for Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle) As Integer Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' The index is Count - 1 taken after the base add. For example, 5 items afterwards gives
        ' 4.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles.AddNew
        ' Creates, adds, then fetches the item again through the indexer at the index that Add
        ' reported.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles.CreateNew
        ' CType raises InvalidCastException if BaseCreateNew returns an object without the item
        ' interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle) Implements IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Needs _ListInterface from InitializeClass. The schema is named after the interface's
        ' full name, and the caption and table name share one string.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_NOTIFY_OBNORA_MTG_AfterSeminarInformation_CHRONICLE"
        newSchema.TableName = "USR_NOTIFY_OBNORA_MTG_AfterSeminarInformation_CHRONICLE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' If the item type has no public shared PropertyDescriptors, inherited ones included, the
        ' item type's component-model properties are returned instead. Otherwise that method is
        ' invoked as a parameterless shared method.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
