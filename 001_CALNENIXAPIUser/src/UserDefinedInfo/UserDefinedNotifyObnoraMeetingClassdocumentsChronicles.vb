' Typed collection of IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle items over
' BusinessObjectCollection, bound to the USR_NOTIFY_OBNORA_MTG_ClassDocuments_CHRONICLE table.
' InitializeClass stores the list and item interfaces with their resolved concrete types.
' InitializeSchema then reads the list interface to name the schema, so the class setup has to run
' first. The item members convert between the item interface and IBusinessObject and let the base
' class hold the items.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraMeetingClassdocumentsChronicles
    Inherits BusinessObjectCollection
    Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles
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
        ' Only an empty Name is overwritten with the class name; a name already set survives.
        If Name.Length = 0 Then
            Name = "UserDefinedNotifyObnoraMeetingClassdocumentsChronicles"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles)
        ' The concrete types are looked up through App.GetAPITypeForInterface rather than written
        ' here.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles.Item
        Get
            ' Returns Nothing rather than throwing for a bad index. With 3 items, index 2 returns
            ' the last item and index 3 returns Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle) As Integer Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Count - 1 is read after the base add, so 1 item afterwards yields index 0.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles.AddNew
        ' The new item is read back through the indexer at the index that Add gave.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles.CreateNew
        ' CType throws InvalidCastException if the base returns an object that does not implement
        ' the item interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle) Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Relies on _ListInterface having been set by InitializeClass.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_NOTIFY_OBNORA_MTG_ClassDocuments_CHRONICLE"
        newSchema.TableName = "USR_NOTIFY_OBNORA_MTG_ClassDocuments_CHRONICLE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' Falls back to the concrete item type's component-model properties when no public shared
        ' PropertyDescriptors exists on it or its bases. Otherwise that method is called with no
        ' target or arguments.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
