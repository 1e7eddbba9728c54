' Typed collection of IUserDefinedShptMemberinfo items over BusinessObjectCollection, bound to the
' USR_SHPT_MemberInfo table. InitializeClass records the interfaces and their concrete types.
' InitializeSchema then reads the list interface to build the schema, so that order matters. The
' other members cast between the item interface and IBusinessObject and delegate to the base.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedShptMemberinfos
    Inherits BusinessObjectCollection
    Implements IUserDefinedShptMemberinfos

    '---------------------------------------------------------------------
    ' IUserDefinedShptMemberinfos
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
        ' Replaces Name only when it is empty.
        If Name.Length = 0 Then
            Name = "UserDefinedShptMemberinfos"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedShptMemberinfos)
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedShptMemberinfo)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedShptMemberinfo Implements IUserDefinedShptMemberinfos.Item
        Get
            ' Returns Nothing for any index outside 0 to Count - 1. With 2 items, index 2 gives
            ' Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedShptMemberinfo)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedShptMemberinfo) As Integer Implements IUserDefinedShptMemberinfos.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Count - 1 is read after the base add, so 3 items afterwards gives 2.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedShptMemberinfo Implements IUserDefinedShptMemberinfos.AddNew
        ' Reads the new item back through the indexer at the index that Add returned.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedShptMemberinfo Implements IUserDefinedShptMemberinfos.CreateNew
        ' CType throws InvalidCastException if the created object does not implement the item
        ' interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedShptMemberinfo)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedShptMemberinfo) Implements IUserDefinedShptMemberinfos.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Depends on _ListInterface set earlier by InitializeClass.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_SHPT_MemberInfo"
        newSchema.TableName = "USR_SHPT_MemberInfo"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedShptMemberinfo))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' With no public shared PropertyDescriptors on the item type or its bases, the type's
        ' component-model properties are used. Otherwise that method is invoked with no target or
        ' arguments.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
