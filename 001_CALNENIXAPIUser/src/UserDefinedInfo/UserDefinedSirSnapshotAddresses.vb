' Maps two user-defined tables, USR_SIR_SNAPSHOT_ADDRESS and USR_SIR_SNAPSHOT_ADDRESSy, onto two
' collection classes, UserDefinedSirSnapshotAddresses and UserDefinedSirSnapshotAddressies, and
' their record classes. Each collection sets its list and item interfaces in InitializeClass and
' resolves their concrete types through App. InitializeSchema then names the table schema from the
' list interface, so it depends on that earlier step. Records are created by CreateNew, appended
' by Add and read back through Item at the Count - 1 index that Add returns. The record classes
' only forward their constructor arguments to BusinessObject.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed collection over USR_SIR_SNAPSHOT_ADDRESS whose records are
  ''' IUserDefinedSirSnapshotAddress; the Addressies collection further down is a separate type
  ''' bound to a different table.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotAddresses
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirSnapshotAddresses

    #Region "Constructors, Destructors and Factories"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
  
    #End Region

    #Region "Initialization"

    Protected Overrides Sub InitializeClass()

      ' Sets the default name only when Name is empty, so a name that is already set is kept.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirSnapshotAddresses"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' The list and item interfaces are stored here because Item, CreateNew and InitializeSchema
      ' all read them later; the concrete types come from App's lookup.
      Me._ListInterface = GetType(IUserDefinedSirSnapshotAddresses)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirSnapshotAddress)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' Out-of-range indexes give Nothing, not an exception: with 2 items, Item(2) skips the If and
    ''' the Get ends without a Return.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotAddress Implements IUserDefinedSirSnapshotAddresses.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotAddress)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Returns Count - 1 after the base Add; with 5 records held beforehand, the result is 5.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirSnapshotAddress) As Integer Implements IUserDefinedSirSnapshotAddresses.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    ''' <summary>
    ''' Builds a record, appends it, and returns what Item gives at the index Add reported.
    ''' </summary>
    Overridable Function AddNew() As IUserDefinedSirSnapshotAddress Implements IUserDefinedSirSnapshotAddresses.AddNew
      Return Item(Add(CreateNew))
    End Function

    ''' <summary>
    ''' CType raises InvalidCastException if the object BaseCreateNew returns does not implement
    ''' IUserDefinedSirSnapshotAddress.
    ''' </summary>
    Function CreateNew() As IUserDefinedSirSnapshotAddress Implements IUserDefinedSirSnapshotAddresses.CreateNew
      Return CType(Me.BaseCreateNew, IUserDefinedSirSnapshotAddress)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirSnapshotAddress) Implements IUserDefinedSirSnapshotAddresses.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Relies on _ListInterface from InitializeClass for the schema name; the caption and the table
    ''' name are both USR_SIR_SNAPSHOT_ADDRESS.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      cls.ItemCaption = "USR_SIR_SNAPSHOT_ADDRESS"
      cls.TableName = "USR_SIR_SNAPSHOT_ADDRESS"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    ''' <summary>
    ''' Shared lookup of the record's property descriptors that needs no instance.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotAddress))

      ' FlattenHierarchy lets a Shared PropertyDescriptors inherited by the record type match; if
      ' none is found, TypeDescriptor describes the type's properties instead.
      m = Tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If m Is Nothing Then
        Return TypeDescriptor.GetProperties(Tp)
      Else
        Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
    #End Region

  End Class

  ''' <summary>
  ''' Record for one USR_SIR_SNAPSHOT_ADDRESS row; every constructor passes its arguments to
  ''' BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotAddress
    Inherits BusinessObject
    Implements IUserDefinedSirSnapshotAddress

    #Region "Constructors, Destructors and Factories"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' The container-only form passes Nothing as the DataRow argument.
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub
    
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub
  
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
    
  	#End Region

  
  End Class 'Class

  ''' <summary>
  ''' Collection bound to USR_SIR_SNAPSHOT_ADDRESSy with IUserDefinedSirSnapshotAddressy records. It
  ''' follows the same pattern as UserDefinedSirSnapshotAddresses but is not interchangeable with
  ''' it.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotAddressies
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirSnapshotAddressies

    #Region "Constructors, Destructors and Factories"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
  
    #End Region

    #Region "Initialization"

    Protected Overrides Sub InitializeClass()

      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirSnapshotAddressies"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' Both interfaces must be the Addressies and Addressy ones, because the casts in Item and
      ' CreateNew depend on _ItemInterface matching.
      Me._ListInterface = GetType(IUserDefinedSirSnapshotAddressies)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirSnapshotAddressy)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' Gives Nothing for an index below 0 or at or above Items.Count.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotAddressy Implements IUserDefinedSirSnapshotAddressies.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotAddressy)
        End If
      End Get
    End Property

    ''' <summary>
    ''' The returned Count - 1 is the index that AddNew passes to Item.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirSnapshotAddressy) As Integer Implements IUserDefinedSirSnapshotAddressies.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    Overridable Function AddNew() As IUserDefinedSirSnapshotAddressy Implements IUserDefinedSirSnapshotAddressies.AddNew
      Return Item(Add(CreateNew))
    End Function

    Function CreateNew() As IUserDefinedSirSnapshotAddressy Implements IUserDefinedSirSnapshotAddressies.CreateNew
      Return CType(Me.BaseCreateNew, IUserDefinedSirSnapshotAddressy)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirSnapshotAddressy) Implements IUserDefinedSirSnapshotAddressies.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Schema setup reads _ListInterface, so InitializeClass must have run first.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      ' The table name ends in a lowercase y and differs from USR_SIR_SNAPSHOT_ADDRESS by that one
      ' letter.
      cls.ItemCaption = "USR_SIR_SNAPSHOT_ADDRESSy"
      cls.TableName = "USR_SIR_SNAPSHOT_ADDRESSy"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      ' Resolves the Addressy record type before searching it for its own PropertyDescriptors.
      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotAddressy))

      m = Tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If m Is Nothing Then
        Return TypeDescriptor.GetProperties(Tp)
      Else
        Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
    #End Region

  End Class

  ''' <summary>
  ''' Record for one USR_SIR_SNAPSHOT_ADDRESSy row, which forwards every constructor to
  ''' BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotAddressy
    Inherits BusinessObject
    Implements IUserDefinedSirSnapshotAddressy

    #Region "Constructors, Destructors and Factories"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub
    
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub
  
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
    
  	#End Region

  
  End Class 'Class
End Namespace
