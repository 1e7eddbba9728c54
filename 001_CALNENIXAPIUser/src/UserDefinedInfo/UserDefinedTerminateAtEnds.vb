' Maps the USR_Terminate_At_End table onto a typed list and row class using the CALNENIX core
' business-object bases. InitializeClass names the list and fetches the concrete types the
' application registers for its list and item interfaces, and InitializeSchema registers the
' table. The typed members wrap the base collection, casting to IUserDefinedTerminateAtEnd, and
' AddNew chains CreateNew into Add. Nothing in this file persists the rows it creates.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedTerminateAtEnds "
  ''' <summary>
  ''' The base collection stores the items. This class provides typed access, type binding and the
  ''' table schema.
  ''' </summary>
  <Serializable()> Public Class UserDefinedTerminateAtEnds
    Inherits BusinessObjectCollection

    Implements IUserDefinedTerminateAtEnds

#Region " Construction  "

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

      ' Deserialization constructor for the <Serializable()> list; the base restores the state.
      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    Protected Overrides Sub InitializeClass()

      ' Only a blank Name is replaced with the default. The interfaces set below drive the type
      ' lookups and the schema name.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedTerminateAtEnds"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedTerminateAtEnds)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedTerminateAtEnd)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTerminateAtEnd Implements IUserDefinedTerminateAtEnds.Item
      Get
        ' Index checks on both sides. With 2 rows, 1 is the last valid index, while 2 or -1 return
        ' Nothing, not an exception.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedTerminateAtEnd)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedTerminateAtEnd) As Integer Implements IUserDefinedTerminateAtEnds.Add

      MyBase.Add(Item)
      ' Count - 1 gives the new row's index while the base Add appends. Adding to 4 rows returns
      ' 4.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedTerminateAtEnd Implements IUserDefinedTerminateAtEnds.AddNew

      ' Builds, appends and fetches the new row by index, so the caller edits the instance the
      ' list holds.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedTerminateAtEnd Implements IUserDefinedTerminateAtEnds.CreateNew

      ' CType raises InvalidCastException if the base-created object does not implement
      ' IUserDefinedTerminateAtEnd.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedTerminateAtEnd)

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedTerminateAtEnd) Implements IUserDefinedTerminateAtEnds.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' Names the schema after the list interface and uses USR_Terminate_At_End for both caption and
    ''' table name.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_Terminate_At_End"
      Sch.TableName = "USR_Terminate_At_End"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Prefers a public static PropertyDescriptors on the concrete row type, inherited ones
    ''' included, invoked with no instance. Otherwise TypeDescriptor.GetProperties(t) is used.
    ''' GetMethod throws AmbiguousMatchException if overloads collide.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedTerminateAtEnd))
      Dim B As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

      If B Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(t)
      Else
        Return CType(B.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

    End Function

#End Region

  End Class
#End Region

#Region " UserDefinedTerminateAtEnd "
  ''' <summary>
  ''' Row class with constructors only, so every data member is inherited from BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedTerminateAtEnd
    Inherits BusinessObject

    Implements IUserDefinedTerminateAtEnd

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Row attached to a container without a DataRow. The next overload takes one.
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
#End Region

End Namespace
