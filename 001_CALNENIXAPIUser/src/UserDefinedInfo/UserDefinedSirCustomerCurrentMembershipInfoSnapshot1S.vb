' Keeps a typed list of IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1 items for the
' USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT_1 table on top of BusinessObjectCollection.
' InitializeClass records the list and item interfaces and resolves their concrete types through
' [Global].App.GetAPITypeForInterface. InitializeSchema then builds a table schema named after the
' list interface, so those fields must be set before it runs. The typed Item, Add, AddNew,
' CreateNew and Remove members wrap the base members and cast to the item interface.
' PropertyDescriptors gives binding code the item type's properties without needing an instance.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    <Serializable()>
    Public Class UserDefinedSirCustomerCurrentMembershipInfoSnapshot1S
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String,
                ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As SerializationInfo,
                ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Code"

#Region "Class Methods"

        Protected Overrides Sub InitializeClass()
            ' Only an empty Name is replaced, so a name that is already set survives.
            If Name.Length = 0 Then Name = "UserDefinedSirCustomerCurrentMembershipInfoSnapshot1S"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UIC
            _ListInterface = GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Collection Implementation"

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1 Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S.Item
            Get
                ' Indexes below 0 or at least Items.Count return Nothing rather than raising; with
                ' five items, index 5 gives Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1) Else Return Nothing
            End Get
        End Property

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1) As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S.Add
            MyBase.Add(Item)
            ' Count - 1 is the new item's index only when the base Add appends; growing from two
            ' to three items returns 2.
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1 Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S.AddNew
            ' Chains CreateNew, Add and Item, so the result is the object as stored at the index
            ' Add reports.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1 Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S.CreateNew
            ' CType throws InvalidCastException if the base creates an object that does not
            ' implement the item interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1) Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region "Creating/Retrieving Child Objects"

        Protected Overrides Sub InitializeSchema()
            Dim schema As ISchema = New Schema()
            ' Uses _ListInterface from InitializeClass; the caption and table name are the same
            ' string.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT_1"
            schema.TableName = "USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT_1"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Schemas.Add(schema)
        End Sub

#End Region

        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim info As Reflection.MethodInfo
            Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1))

            ' Searches the resolved item type for a public static PropertyDescriptors method,
            ' including one declared on a base type.
            info = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)

            If info Is Nothing Then
                ' With no such method, TypeDescriptor reflects the item type's properties instead.
                Return TypeDescriptor.GetProperties(t)
            Else
                ' Invoked with no target and no arguments because the method found is static and
                ' takes no parameters; a result of another type fails the CType cast.
                Return CType(info.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
