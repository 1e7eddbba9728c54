' Maps the USR_SIRMTG001_UPDATE_TABLE table onto a typed list and a row class built on the
' CALNENIX core business-object classes. The list's InitializeClass binds its list and item
' interfaces to the concrete types the application registers for them, and InitializeSchema points
' it at the table. The typed accessors cast whatever the base collection holds to the item
' interface. New rows go from CreateNew through Add, and AddNew chains the two, but no method in
' this file commits anything to the database.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region " UserDefinedSIRMTG001UpdateTables "
  ''' <summary>
  ''' The base class keeps the items, so this class adds only the interface casts, the type wiring
  ''' and the schema setup.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRMTG001UpdateTables
    Inherits BusinessObjectCollection

    Implements IUserDefinedSIRMTG001UpdateTables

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

    ''' <summary>
    ''' Deserialization constructor paired with &lt;Serializable()&gt;. It forwards the stored data
    ''' to the base, so a serialized list can be rebuilt.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)

    End Sub

#End Region

#Region " Initialization  "

    ''' <summary>
    ''' Uses the default name only when Name is still blank, so a name already given is kept.
    ''' InitializeSchema takes its schema name from _ListInterface, so the interface set here
    ''' decides that name.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then Me.Name = "UserDefinedSIRMTG001UpdateTables"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      _ListInterface = GetType(IUserDefinedSIRMTG001UpdateTables)
      _ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
      _ItemInterface = GetType(IUserDefinedSIRMTG001UpdateTable)
      _ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

#End Region

#Region " Accessors "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRMTG001UpdateTable Implements IUserDefinedSIRMTG001UpdateTables.Item
      Get
        ' Guards the index. For a list of 3 items, indexes 0 to 2 return the cast item, while -1
        ' or 3 return Nothing instead of raising an error, so callers must test for Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSIRMTG001UpdateTable)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSIRMTG001UpdateTable) As Integer Implements IUserDefinedSIRMTG001UpdateTables.Add

      MyBase.Add(Item)
      ' Reports the new item's position as Count - 1, which is correct while the base Add appends
      ' at the end. Adding to a list of 2 returns 2.
      Return (Me.Count - 1)

    End Function

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Public Overridable Function AddNew() As IUserDefinedSIRMTG001UpdateTable Implements IUserDefinedSIRMTG001UpdateTables.AddNew

      ' Builds an unattached item, appends it, then reads it back at the index Add returned, so
      ' the caller gets the object the list now holds.
      Return Me(Me.Add(CreateNew()))

    End Function

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Public Shadows Function CreateNew() As IUserDefinedSIRMTG001UpdateTable Implements IUserDefinedSIRMTG001UpdateTables.CreateNew

      ' The base item is cast to the typed interface. CType throws InvalidCastException if that
      ' object does not implement IUserDefinedSIRMTG001UpdateTable.
      Return CType(MyBase.BaseCreateNew(), IUserDefinedSIRMTG001UpdateTable)

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSIRMTG001UpdateTable) Implements IUserDefinedSIRMTG001UpdateTables.Remove

      MyBase.Remove(Item)

    End Sub

#End Region

#Region " Schema  "

    ''' <summary>
    ''' Registers a single schema named after the list interface's full name. Caption and table name
    ''' are the same literal, so renaming the table means changing both.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      ' Setup the schema info
      Dim Sch As ISchema = New Schema

      Sch.Name = Me._ListInterface.FullName
      Sch.ItemCaption = "USR_SIRMTG001_UPDATE_TABLE"
      Sch.TableName = "USR_SIRMTG001_UPDATE_TABLE"
      Sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      Me.Schemas.Add(Sch)

    End Sub

#End Region

#Region " Property Descriptors  "

    ''' <summary>
    ''' Resolves the concrete item type and looks for a public static PropertyDescriptors on it or
    ''' an ancestor (FlattenHierarchy). If found, it is invoked with no instance and no arguments.
    ''' Otherwise TypeDescriptor.GetProperties on the type supplies the descriptors. GetMethod
    ''' throws AmbiguousMatchException if several such overloads exist.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Invoke the item type's member if found, or just do the best we can via Reflection
      Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSIRMTG001UpdateTable))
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

#Region " UserDefinedSIRMTG001UpdateTable "
  ''' <summary>
  ''' Row class for the list above. It declares no members of its own, so any column access it
  ''' offers is inherited from BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSIRMTG001UpdateTable
    Inherits BusinessObject

    Implements IUserDefinedSIRMTG001UpdateTable

#Region " Construction  "

    Public Sub New()

      MyBase.New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Joins a container without a DataRow. The two-argument form below passes a row to wrap.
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
