' Keeps a typed list of IUserDefinedSirCustomerInactive items for the USR_SIR_CUSTOMER_INACTIVE
' table on top of BusinessObjectCollection. InitializeClass records the list and item interfaces
' and resolves their concrete types through [Global].App.GetAPITypeForInterface. InitializeSchema
' then names the schema after the list interface, so those fields must already be set. The typed
' members wrap the base collection and cast to the item interface.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    <Serializable()>
    Public Class UserDefinedSirCustomerInactives
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirCustomerInactives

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
            If Name.Length = 0 Then Name = "UserDefinedSirCustomerInactives"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UIC
            _ListInterface = GetType(IUserDefinedSirCustomerInactives)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirCustomerInactive)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Collection Implementation"

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerInactive Implements IUserDefinedSirCustomerInactives.Item
            Get
                ' An index below 0 or at least Items.Count returns Nothing; with three items,
                ' index 3 gives Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedSirCustomerInactive) Else Return Nothing
            End Get
        End Property

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirCustomerInactive) As Integer Implements IUserDefinedSirCustomerInactives.Add
            MyBase.Add(Item)
            ' Count - 1 is the added item's index only if the base Add appends it; adding to an
            ' empty list gives 0.
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirCustomerInactive Implements IUserDefinedSirCustomerInactives.AddNew
            ' Creates, adds and re-reads the item, returning the object held at the index Add
            ' reports.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirCustomerInactive Implements IUserDefinedSirCustomerInactives.CreateNew
            ' CType throws InvalidCastException if the base creates an object that does not
            ' implement the item interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedSirCustomerInactive)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirCustomerInactive) Implements IUserDefinedSirCustomerInactives.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region "Creating/Retrieving Child Objects"

        Protected Overrides Sub InitializeSchema()
            Dim schema As ISchema = New Schema()
            ' Needs _ListInterface from InitializeClass; the caption and the table name are the
            ' same string.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_SIR_CUSTOMER_INACTIVE"
            schema.TableName = "USR_SIR_CUSTOMER_INACTIVE"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Schemas.Add(schema)
        End Sub

#End Region

        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim info As Reflection.MethodInfo
            Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirCustomerInactive))

            ' Searches the resolved item type for a public static PropertyDescriptors method,
            ' inherited ones included.
            info = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)

            If info Is Nothing Then
                ' With no such method, TypeDescriptor supplies the item type's properties.
                Return TypeDescriptor.GetProperties(t)
            Else
                Return CType(info.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
