Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo
  ''' <summary>
  ''' Collection of USR_SIR_SNAPSHOT_CUSTOMER records, typed as IUserDefinedSirSnapshotCustomer.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotCustomers
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirSnapshotCustomers

    #Region "Constructors, Destructors and Factories"

    ''' <summary>
    ''' Each constructor here only forwards its arguments to BusinessObjectCollection and adds no
    ''' logic of its own.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' This form is for a collection that belongs to a parent business object under a given name.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor, called by the runtime to rebuild the collection from serialized
    ''' data.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
  
    #End Region

    #Region "Initialization"

    Protected Overrides Sub InitializeClass()

      ' Keeps a caller-supplied name; the class name is only a default.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirSnapshotCustomers"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' InitializeSchema reads _ListInterface, so this has to run first.
      Me._ListInterface = GetType(IUserDefinedSirSnapshotCustomers)
      ' The concrete list and item types are looked up through App from their interfaces, so the
      ' classes mapped there are used, not ones named in this file.
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirSnapshotCustomer)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' With three items, indices 0 to 2 return records, and 3 or -1 return Nothing; And evaluates
    ''' both bounds, which does no harm here.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotCustomer Implements IUserDefinedSirSnapshotCustomers.Item
      Get
        ' An out-of-range index returns Nothing rather than throwing.
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          ' The stored record is cast to the item interface, so a record of another type would
          ' throw InvalidCastException.
          Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotCustomer)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Count - 1 is the new record's index only if MyBase.Add appends at the end; for an empty
    ''' collection it gives 0.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirSnapshotCustomer) As Integer Implements IUserDefinedSirSnapshotCustomers.Add
      MyBase.Add(Item)
      ' AddNew passes this to Item as the new record's position.
      Return Count - 1
    End Function

    Overridable Function AddNew() As IUserDefinedSirSnapshotCustomer Implements IUserDefinedSirSnapshotCustomers.AddNew
      ' CreateNew builds the record, Add appends it and returns its index, and Item reads it back,
      ' so the caller gets the record now held in the list.
      Return Item(Add(CreateNew))
    End Function

    Function CreateNew() As IUserDefinedSirSnapshotCustomer Implements IUserDefinedSirSnapshotCustomers.CreateNew
      ' Does not add the record; AddNew creates and adds.
      Return CType(Me.BaseCreateNew, IUserDefinedSirSnapshotCustomer)
    End Function

    ''' <summary>
    ''' Delegates to the base collection; nothing else is updated here.
    ''' </summary>
    Overridable Sub Remove(ByVal Item As IUserDefinedSirSnapshotCustomer) Implements IUserDefinedSirSnapshotCustomers.Remove
      MyBase.Remove(Item)
    End Sub

    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      ' The schema is keyed by the full name of the collection interface, not the item interface.
      cls.Name = Me._ListInterface.FullName

      cls.ItemCaption = "USR_SIR_SNAPSHOT_CUSTOMER"
      ' Must match the database table name.
      cls.TableName = "USR_SIR_SNAPSHOT_CUSTOMER"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    ''' <summary>
    ''' Shared, so it can be called without a collection instance; it describes the item type, not
    ''' the collection.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      ' Uses the same interface-to-type lookup as InitializeClass, so it describes whatever type
      ' App maps the item interface to.
      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotCustomer))

      ' Falls back to TypeDescriptor when the record type has no parameterless static
      ' PropertyDescriptors.
      m = Tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If m Is Nothing Then
        Return TypeDescriptor.GetProperties(Tp)
      Else
        ' Passing Nothing as both target and arguments calls the static method with no arguments;
        ' its result is cast to PropertyDescriptorCollection.
        Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
    #End Region

  End Class

  ''' <summary>
  ''' One row of USR_SIR_SNAPSHOT_CUSTOMER.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotCustomer
    Inherits BusinessObject
    Implements IUserDefinedSirSnapshotCustomer

    #Region "Constructors, Destructors and Factories"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' Supplies no DataRow.
      MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Binds the record to an existing DataRow within its container collection.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub
    
    ''' <summary>
    ''' Builds a record from a schema alone, with no container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub
  
    ''' <summary>
    ''' Deserialization constructor used by the runtime to restore the record.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
    
  	#End Region

  
  End Class 'Class
End Namespace
