' Maps two user-defined database tables, USR_SIR_RFS_Nomination_Update_tbl and
' USR_SIR_RFS_Nomination_Upload_tbl, onto typed collection and record classes built on the
' CALNENIX BusinessObjectCollection and BusinessObject bases. Each collection's InitializeClass
' stores its list and item interfaces and looks up their concrete types through
' App.GetAPITypeForInterface. InitializeSchema then reads the stored list interface to name the
' table schema, so class setup must run before schema setup. A new record goes through CreateNew,
' then Add, then Item, and the Count - 1 value that Add returns is the index used to read it back.
' The record classes only pass their constructor arguments on to BusinessObject.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed collection over USR_SIR_RFS_Nomination_Update_tbl, whose members cast the base
  ''' collection's untyped items to IUserDefinedSirRfsNominationUpdateTbl.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirRfsNominationUpdateTbls
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirRfsNominationUpdateTbls

    #Region "Constructors, Destructors and Factories"

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes OrgId and OrgUnitId to the base unchanged; this class adds no checks of its own.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Used when the collection is rebuilt from serialized data; all restoring is left to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info,  context)
    End Sub
  
    #End Region

    #Region "Initialization"

    Protected Overrides Sub InitializeClass()

      ' The default name is set only when Name is empty, so a name that is already set is never
      ' overwritten.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirRfsNominationUpdateTbls"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' InitializeSchema reads _ListInterface again, and _ItemInterface is the record contract
      ' that Item, Add and CreateNew cast to; the concrete types come from App's interface-to-type
      ' lookup instead of being fixed here.
      Me._ListInterface = GetType(IUserDefinedSirRfsNominationUpdateTbls)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirRfsNominationUpdateTbl)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' Returns Nothing instead of throwing for any index outside 0 to Items.Count - 1. With 3
    ''' items, Item(3) and Item(-1) both skip the If, and the Get ends without a Return. And
    ''' evaluates both comparisons, which does no harm here.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRfsNominationUpdateTbl Implements IUserDefinedSirRfsNominationUpdateTbls.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirRfsNominationUpdateTbl)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Reports Count - 1 after the base Add. With 2 records already held, Count becomes 3 and 2 is
    ''' returned, and AddNew passes this value straight to Item.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirRfsNominationUpdateTbl) As Integer Implements IUserDefinedSirRfsNominationUpdateTbls.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    Overridable Function AddNew() As IUserDefinedSirRfsNominationUpdateTbl Implements IUserDefinedSirRfsNominationUpdateTbls.AddNew
      ' Creates a blank record, appends it and reads it back by the returned index; if that index
      ' were out of range, Item would give Nothing.
      Return Item(Add(CreateNew))
    End Function

    ''' <summary>
    ''' CType throws InvalidCastException if BaseCreateNew returns an object that does not implement
    ''' IUserDefinedSirRfsNominationUpdateTbl.
    ''' </summary>
    Function CreateNew() As IUserDefinedSirRfsNominationUpdateTbl Implements IUserDefinedSirRfsNominationUpdateTbls.CreateNew
      Return CType(Me.BaseCreateNew, IUserDefinedSirRfsNominationUpdateTbl)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirRfsNominationUpdateTbl) Implements IUserDefinedSirRfsNominationUpdateTbls.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds one table schema. Its Name comes from _ListInterface, which InitializeClass sets, so
    ''' this depends on InitializeClass having run first; otherwise FullName would be read from
    ''' Nothing.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      ' The item caption is the table name itself, not a separate display label.
      cls.ItemCaption = "USR_SIR_RFS_Nomination_Update_tbl"
      cls.TableName = "USR_SIR_RFS_Nomination_Update_tbl"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    ''' <summary>
    ''' Shared, so callers can get the record's property list without an instance: the record type's
    ''' own PropertyDescriptors is preferred, and reflection over its properties is the fallback.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirRfsNominationUpdateTbl))

      ' FlattenHierarchy also finds a public Shared PropertyDescriptors that is declared on a base
      ' class of the record type.
      m = Tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If m Is Nothing Then
        ' If no such method exists, TypeDescriptor builds the descriptors from the record type's
        ' properties.
        Return TypeDescriptor.GetProperties(Tp)
      Else
        ' Invoked with no target and no arguments because the method found is Shared and expected
        ' to take no parameters; CType throws if it returns some other type.
        Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
    #End Region

  End Class

  ''' <summary>
  ''' Record for one row of the Update table. All behaviour comes from BusinessObject, and each
  ''' constructor only forwards its arguments.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirRfsNominationUpdateTbl
    Inherits BusinessObject
    Implements IUserDefinedSirRfsNominationUpdateTbl

    #Region "Constructors, Destructors and Factories"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' The container-only form calls the two-argument base constructor with Nothing for the
      ' DataRow.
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
  ''' Same pattern as the Update collection, bound to USR_SIR_RFS_Nomination_Upload_tbl and
  ''' IUserDefinedSirRfsNominationUploadTbl; only the names, interfaces and table differ.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirRfsNominationUploadTbls
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirRfsNominationUploadTbls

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
        Me.Name = "UserDefinedSirRfsNominationUploadTbls"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' These four fields must name the Upload interfaces. Copying them from the Update class
      ' would make Item and CreateNew cast to the wrong record contract.
      Me._ListInterface = GetType(IUserDefinedSirRfsNominationUploadTbls)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirRfsNominationUploadTbl)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    

    ''' <summary>
    ''' Gives Nothing for an index outside 0 to Items.Count - 1, for example Item(Items.Count).
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRfsNominationUploadTbl Implements IUserDefinedSirRfsNominationUploadTbls.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirRfsNominationUploadTbl)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Returns Count - 1 after the base Add, for example 0 when the list was empty. AddNew depends
    ''' on this index.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirRfsNominationUploadTbl) As Integer Implements IUserDefinedSirRfsNominationUploadTbls.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    Overridable Function AddNew() As IUserDefinedSirRfsNominationUploadTbl Implements IUserDefinedSirRfsNominationUploadTbls.AddNew
      Return Item(Add(CreateNew))
    End Function

    Function CreateNew() As IUserDefinedSirRfsNominationUploadTbl Implements IUserDefinedSirRfsNominationUploadTbls.CreateNew
      Return CType(Me.BaseCreateNew, IUserDefinedSirRfsNominationUploadTbl)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirRfsNominationUploadTbl) Implements IUserDefinedSirRfsNominationUploadTbls.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Reads _ListInterface, so InitializeClass must have set it before this runs.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      cls.ItemCaption = "USR_SIR_RFS_Nomination_Upload_tbl"
      cls.TableName = "USR_SIR_RFS_Nomination_Upload_tbl"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      ' Resolves the Upload record type, not the Update one, before looking for its own
      ' PropertyDescriptors.
      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirRfsNominationUploadTbl))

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
  ''' Record for one row of the Upload table; it forwards every constructor argument to
  ''' BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirRfsNominationUploadTbl
    Inherits BusinessObject
    Implements IUserDefinedSirRfsNominationUploadTbl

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
