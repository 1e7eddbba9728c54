' Keeps a typed list of IUserDefinedSirCommitteeTerms items for the USR_SIR_Committee_Terms table
' on top of BusinessObjectCollection. The list interface is IUserDefinedSirCommitteeTermes, while
' items use IUserDefinedSirCommitteeTerms. InitializeClass records both interfaces and resolves
' their concrete types through [Global].App.GetAPITypeForInterface. InitializeSchema then names
' the schema after the list interface, so it depends on those fields being set.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    <Serializable()>
    Public Class UserDefinedSirCommitteeTermes
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirCommitteeTermes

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
            If Name.Length = 0 Then Name = "UserDefinedSirCommitteeTermes"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UIC
            _ListInterface = GetType(IUserDefinedSirCommitteeTermes)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            ' Items use the singular Terms interface, not the list's Termes spelling.
            _ItemInterface = GetType(IUserDefinedSirCommitteeTerms)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Collection Implementation"

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeTerms Implements IUserDefinedSirCommitteeTermes.Item
            Get
                ' Negative indexes and indexes of at least Items.Count return Nothing; with one
                ' item, only index 0 returns it.
                If nIndex >= 0 And nIndex < Me.Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedSirCommitteeTerms) Else Return Nothing
            End Get
        End Property

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirCommitteeTerms) As Integer Implements IUserDefinedSirCommitteeTermes.Add
            MyBase.Add(Item)
            ' Count - 1 matches the new item's index only when the base Add appends; adding to an
            ' empty list returns 0.
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirCommitteeTerms Implements IUserDefinedSirCommitteeTermes.AddNew
            ' Creates, adds and re-reads the item, so the returned object is the one held at the
            ' index Add reports.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirCommitteeTerms Implements IUserDefinedSirCommitteeTermes.CreateNew
            Return CType(MyBase.BaseCreateNew(), IUserDefinedSirCommitteeTerms)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirCommitteeTerms) Implements IUserDefinedSirCommitteeTermes.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region "Creating/Retrieving Child Objects"

        Protected Overrides Sub InitializeSchema()
            Dim schema As ISchema = New Schema()
            ' Needs _ListInterface from InitializeClass; the caption and table name keep this
            ' mixed case.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_SIR_Committee_Terms"
            schema.TableName = "USR_SIR_Committee_Terms"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Schemas.Add(schema)
        End Sub

#End Region

        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim info As Reflection.MethodInfo
            Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirCommitteeTerms))

            ' Searches the resolved item type for a public static PropertyDescriptors method,
            ' including inherited ones.
            info = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)

            If info Is Nothing Then
                ' When no such method exists, TypeDescriptor supplies the item type's properties.
                Return TypeDescriptor.GetProperties(t)
            Else
                Return CType(info.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
