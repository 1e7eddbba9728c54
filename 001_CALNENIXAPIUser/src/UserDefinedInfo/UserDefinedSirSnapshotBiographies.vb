' Binds the user-defined table USR_SIR_SNAPSHOT_BIOGRAPHY to a typed collection and a record class
' on the CALNENIX business-object bases. InitializeClass stores the list and item interfaces and
' resolves their concrete types through App, and InitializeSchema later reads the list interface
' to name the schema. AddNew chains CreateNew, Add and Item, and uses Add's Count - 1 result as
' the index. The record class only forwards its constructor arguments.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed collection whose members cast the base's untyped items to
  ''' IUserDefinedSirSnapshotBiography.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotBiographies
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirSnapshotBiographies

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

      ' Sets the default name only when Name is empty.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirSnapshotBiographies"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      Me._ListInterface = GetType(IUserDefinedSirSnapshotBiographies)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirSnapshotBiography)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' Returns Nothing for an out-of-range index, so callers must check the result; for example,
    ''' Item(0) on an empty list gives Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotBiography Implements IUserDefinedSirSnapshotBiographies.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirSnapshotBiography)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Reports Count - 1 after the base Add, for example 0 when the list was empty, and AddNew uses
    ''' it to read the record back.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirSnapshotBiography) As Integer Implements IUserDefinedSirSnapshotBiographies.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    Overridable Function AddNew() As IUserDefinedSirSnapshotBiography Implements IUserDefinedSirSnapshotBiographies.AddNew
      Return Item(Add(CreateNew))
    End Function

    Function CreateNew() As IUserDefinedSirSnapshotBiography Implements IUserDefinedSirSnapshotBiographies.CreateNew
      ' CType throws InvalidCastException if BaseCreateNew's object is not an
      ' IUserDefinedSirSnapshotBiography.
      Return CType(Me.BaseCreateNew, IUserDefinedSirSnapshotBiography)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirSnapshotBiography) Implements IUserDefinedSirSnapshotBiographies.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' The schema name comes from _ListInterface, which is set by InitializeClass, so that must run
    ''' first.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      cls.ItemCaption = "USR_SIR_SNAPSHOT_BIOGRAPHY"
      cls.TableName = "USR_SIR_SNAPSHOT_BIOGRAPHY"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    ''' <summary>
    ''' Uses the record type's own public Shared PropertyDescriptors, including an inherited one,
    ''' when it exists; otherwise TypeDescriptor supplies the type's properties.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirSnapshotBiography))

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
  ''' Record for one USR_SIR_SNAPSHOT_BIOGRAPHY row; each constructor hands its arguments to
  ''' BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSnapshotBiography
    Inherits BusinessObject
    Implements IUserDefinedSirSnapshotBiography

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
