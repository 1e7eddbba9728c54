' Keeps a typed list of IUserDefinedSirApplicationImage64 items for the USR_SIR_APP_IMAGE_64 table
' on top of BusinessObjectCollection. InitializeClass stores the list and item interfaces and
' looks up their concrete types with [Global].App.GetAPITypeForInterface. InitializeSchema then
' names the schema after the list interface, so those fields must be set first. The typed members
' wrap the base members and cast to the item interface.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    <Serializable()>
    Public Class UserDefinedSirApplicationImage64s
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirApplicationImage64s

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
            ' Sets the default name only while Name is empty, so a name that is already set is
            ' kept.
            If Name.Length = 0 Then Name = "UserDefinedSirApplicationImage64s"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UIC
            _ListInterface = GetType(IUserDefinedSirApplicationImage64s)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirApplicationImage64)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Collection Implementation"

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirApplicationImage64 Implements IUserDefinedSirApplicationImage64s.Item
            Get
                ' Any index outside 0 to Items.Count - 1 gives Nothing instead of an error; with
                ' three items, 3 or -1 both return Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedSirApplicationImage64) Else Return Nothing
            End Get
        End Property

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirApplicationImage64) As Integer Implements IUserDefinedSirApplicationImage64s.Add
            MyBase.Add(Item)
            ' Count - 1 is the new item's index only when the base Add appends it at the end;
            ' adding to an empty list returns 0.
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirApplicationImage64 Implements IUserDefinedSirApplicationImage64s.AddNew
            ' Creates an item, adds it, then reads it back through the returned index, so the
            ' caller gets the object as it sits in the list.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirApplicationImage64 Implements IUserDefinedSirApplicationImage64s.CreateNew
            Return CType(MyBase.BaseCreateNew(), IUserDefinedSirApplicationImage64)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirApplicationImage64) Implements IUserDefinedSirApplicationImage64s.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region "Creating/Retrieving Child Objects"

        Protected Overrides Sub InitializeSchema()
            Dim schema As ISchema = New Schema()
            ' Reads _ListInterface, which is Nothing until InitializeClass has assigned it.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_SIR_APP_IMAGE_64"
            schema.TableName = "USR_SIR_APP_IMAGE_64"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Schemas.Add(schema)
        End Sub

#End Region

        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim info As Reflection.MethodInfo
            Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirApplicationImage64))

            ' Looks for a public static PropertyDescriptors method on the resolved item type,
            ' including one inherited from a base type.
            info = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)

            If info Is Nothing Then
                ' With no such method, the descriptors come from TypeDescriptor for the item type.
                Return TypeDescriptor.GetProperties(t)
            Else
                Return CType(info.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
