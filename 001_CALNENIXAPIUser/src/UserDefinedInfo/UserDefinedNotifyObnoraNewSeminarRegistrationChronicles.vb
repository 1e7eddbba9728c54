' Typed collection of IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle items over
' BusinessObjectCollection, mapped to the USR_NOTIFY_OBNORA_NEW_SEMINAR_REGISTRATION_CHRONICLE
' table. InitializeClass sets the name, namespace, interfaces and resolved concrete types.
' InitializeSchema then builds the schema from the list interface, so that order is required. The
' remaining members cast between the item interface and IBusinessObject and leave storage to the
' base class.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraNewSeminarRegistrationChronicles
    Inherits BusinessObjectCollection
    Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles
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
        ' Only an empty Name is replaced, so an existing name is not overwritten.
        If Name.Length = 0 Then
            Name = "UserDefinedNotifyObnoraNewSeminarRegistrationChronicles"
        End If
        CALNENIXNamespace = NamespaceEnum.USR
        _ListInterface = GetType(IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles)
        ' The concrete list and item types are resolved by App.GetAPITypeForInterface.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles.Item
        Get
            ' Out-of-range indexes return Nothing, not an exception. With 3 items, -1 and 3 both
            ' give Nothing, so callers must test the result.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle) As Integer Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Count - 1 is read after the base add, so 6 items afterwards returns 5.
        Return Me.Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles.AddNew
        ' Returns the added item by reading it back through the indexer at the index that Add
        ' gave.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles.CreateNew
        ' CType raises InvalidCastException if the base creates an object without the item
        ' interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle) Implements IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        ' Uses _ListInterface, which InitializeClass must already have assigned.
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "USR_NOTIFY_OBNORA_NEW_SEMINAR_REGISTRATION_CHRONICLE"
        newSchema.TableName = "USR_NOTIFY_OBNORA_NEW_SEMINAR_REGISTRATION_CHRONICLE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
        Schemas.Add(newSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim dynMethod As System.Reflection.MethodInfo, itemType As System.Type

        itemType = App.GetAPITypeForInterface(GetType(IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle))

        dynMethod = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static _
            Or System.Reflection.BindingFlags.FlattenHierarchy)

        ' When neither the item type nor a base declares a public shared PropertyDescriptors, the
        ' type's component-model properties are returned. Otherwise that parameterless shared
        ' method is called.
        If dynMethod Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            Return CType(dynMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class
End Namespace
