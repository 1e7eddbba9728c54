' Maps the USR_SIR_STATE_POPULATION table to a typed collection and an item type built on the
' business-object bases. InitializeClass sets the list and item interfaces and asks [Global].App
' for the concrete type of each. InitializeSchema then registers a single table schema named with
' the list interface's full name. The typed accessors and mutators delegate to the base class and
' cast to the item interface.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedSirStatePopulations
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirStatePopulations

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

        ''' <summary>
        ''' Gives the base collection its list and item interfaces, plus the concrete types
        ''' [Global].App resolves for them.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Keeps any existing Name and only fills an empty one. Name must not be Nothing,
            ' because Length is read.
            If Name.Length = 0 Then Name = "UserDefinedSirStatePopulations"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSirStatePopulations)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSirStatePopulation)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "Single Item Methods"
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirStatePopulation Implements IUserDefinedSirStatePopulations.Item
            Get
                ' Indexes outside 0 to Count - 1 yield Nothing. With 3 items, index 3 returns
                ' Nothing instead of throwing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirStatePopulation)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Count - 1 after the base Add is the new item's index if the base appends, so adding to 3
        ''' items returns 3.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirStatePopulation) As Integer Implements IUserDefinedSirStatePopulations.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSirStatePopulation Implements IUserDefinedSirStatePopulations.AddNew
            ' Chains CreateNew, Add and Item in that order, returning the very instance now stored
            ' in the collection.
            Return Item(Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSirStatePopulation Implements IUserDefinedSirStatePopulations.CreateNew
            ' CType throws InvalidCastException when the base creates an object without the item
            ' interface.
            Return CType(MyBase.BaseCreateNew, IUserDefinedSirStatePopulation)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirStatePopulation) Implements IUserDefinedSirStatePopulations.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

        Protected Overrides Sub InitializeSchema()
            Dim s As ISchema = New Schema
            ' InitializeClass must already have set _ListInterface, or reading FullName would
            ' throw.
            s.Name = _ListInterface.FullName
            s.ItemCaption = "USR_SIR_STATE_POPULATION"
            s.TableName = "USR_SIR_STATE_POPULATION"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.DatabaseTable
            Schemas.Add(s)
        End Sub

        ''' <summary>
        ''' Needs no instance. It locates the item type's public static PropertyDescriptors,
        ''' inherited ones included through FlattenHierarchy, and invokes it with no target and no
        ''' arguments.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirStatePopulation))
            Dim m As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' Fallback for an item type that has no such static method.
                Return TypeDescriptor.GetProperties(ItemType)
            End If
            Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function
    End Class

    ''' <summary>
    ''' Adds no members. Every constructor defers to BusinessObject, and the Container-only one uses
    ''' Nothing as the row.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSirStatePopulation
        Inherits BusinessObject
        Implements IUserDefinedSirStatePopulation

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region
    End Class
End Namespace
