' Typed collection of IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle items
' over BusinessObjectCollection, bound to the
' USR_USP_NOTIFY_OBNORA_MBR_DailyNewCancelledTbl_CHRONICLE table. InitializeClass sets the name,
' the USR namespace, and the list and item interfaces with their concrete types. InitializeSchema
' then relies on the list interface, so the class setup must come first. Indexing, adding,
' creating and removing only convert between the item interface and IBusinessObject and leave
' storage to the base.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles
    Inherits BusinessObjectCollection
    Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles

    '---------------------------------------------------------------------
    ' IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles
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
        ' A non-empty Name is kept; only an empty Name is set to the class name.
        If Name.Length = 0 Then
            Name = "UserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles)
        ' The concrete types come from App.GetAPITypeForInterface, so they follow whatever App
        ' maps to these interfaces.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles.Item
        Get
            ' An index out of range returns Nothing rather than throwing. With 3 items, 0 to 2
            ' return items, while -1 or 3 return Nothing, so callers must check for Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle) As Integer Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' The index is Count - 1 read after the base add. For example, 7 items afterwards yields
        ' 6.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles.AddNew
        ' Creates and adds an item, then returns it by reading the indexer at the index that Add
        ' reported.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles.CreateNew
        ' CType throws InvalidCastException if BaseCreateNew returns an object that does not
        ' implement the item interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle) Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Requires _ListInterface from InitializeClass. The schema takes the interface's full
        ' name, and the caption and table name are the same string.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_USP_NOTIFY_OBNORA_MBR_DailyNewCancelledTbl_CHRONICLE"
        newSchema.TableName = "USR_USP_NOTIFY_OBNORA_MBR_DailyNewCancelledTbl_CHRONICLE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' If no public shared PropertyDescriptors exists on the item type or any base, the item
        ' type's component-model properties are returned. Otherwise that method runs as a
        ' parameterless shared call.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
