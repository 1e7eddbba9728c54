' Typed collection of IUserDefinedNotifyObnoraNewMemberLoginChronicle items over
' BusinessObjectCollection, bound to the USR_NOTIFY_OBNORA_NEW_MEMBER_LOGIN_CHRONICLE table.
' InitializeClass fixes the name, the USR namespace, and the list and item interfaces with their
' concrete types. InitializeSchema later uses the list interface, so the class setup must precede
' the schema. Item access, Add, AddNew, CreateNew and Remove only cast and delegate to the base.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraNewMemberLoginChronicles
    Inherits BusinessObjectCollection
    Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraNewMemberLoginChronicles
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
        ' Keeps any non-empty Name and substitutes the class name only for an empty one.
        If Name.Length = 0 Then
            Name = "UserDefinedNotifyObnoraNewMemberLoginChronicles"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedNotifyObnoraNewMemberLoginChronicles)
        ' The concrete types are whatever App.GetAPITypeForInterface maps these interfaces to.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedNotifyObnoraNewMemberLoginChronicle)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraNewMemberLoginChronicle Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles.Item
        Get
            ' A bad index yields Nothing instead of an exception. With 4 items, 0 to 3 are valid,
            ' while 4 and -1 return Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedNotifyObnoraNewMemberLoginChronicle)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedNotifyObnoraNewMemberLoginChronicle) As Integer Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Count - 1 is taken after the base add. For example, 3 items afterwards gives 2.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedNotifyObnoraNewMemberLoginChronicle Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles.AddNew
        ' Fetches the freshly added item back through the indexer at the index that Add returned.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedNotifyObnoraNewMemberLoginChronicle Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles.CreateNew
        ' CType throws InvalidCastException when the created object lacks the item interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedNotifyObnoraNewMemberLoginChronicle)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedNotifyObnoraNewMemberLoginChronicle) Implements IUserDefinedNotifyObnoraNewMemberLoginChronicles.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Needs _ListInterface already set by InitializeClass.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_NOTIFY_OBNORA_NEW_MEMBER_LOGIN_CHRONICLE"
        newSchema.TableName = "USR_NOTIFY_OBNORA_NEW_MEMBER_LOGIN_CHRONICLE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedNotifyObnoraNewMemberLoginChronicle))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' Without a public shared PropertyDescriptors on the item type or a base, this returns the
        ' type's component-model properties. With one, it invokes it with no target and no
        ' arguments.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
