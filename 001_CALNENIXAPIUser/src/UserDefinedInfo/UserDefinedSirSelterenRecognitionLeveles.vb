' Binds the user-defined table USR_SIR_SELTEREN_Recognition_Levels to a typed collection and a
' record class on the CALNENIX business-object bases. InitializeClass stores the list and item
' interfaces and resolves their concrete types through App, and InitializeSchema names the schema
' from the stored list interface. A new record goes through CreateNew, then Add, then Item, using
' Add's Count - 1 result as the index. The record class only forwards its constructor arguments to
' BusinessObject.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo
  ''' <summary>
  ''' Collection of USR_SIR_SELTEREN_Recognition_Levels records. The list interface ends in Leveles
  ''' and the record interface ends in Levels; the two are not interchangeable.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSelterenRecognitionLeveles
    Inherits BusinessObjectCollection
    Implements IUserDefinedSirSelterenRecognitionLeveles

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

      ' The type name is used as a default only when Name is empty.
      If Me.Name.Length = 0 Then
        Me.Name = "UserDefinedSirSelterenRecognitionLeveles"
      End If

      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

      ' InitializeSchema reads _ListInterface, so it can only work after this assignment.
      Me._ListInterface = GetType(IUserDefinedSirSelterenRecognitionLeveles)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedSirSelterenRecognitionLevels)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)


    End Sub

    #End Region

    #Region "Methods/Properties"
    
    ''' <summary>
    ''' Returns Nothing for an out-of-range index; with 4 items, Item(4) falls through because 4
    ''' &lt; 4 is false.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSelterenRecognitionLevels Implements IUserDefinedSirSelterenRecognitionLeveles.Item
      Get
        If ((nIndex >= 0) And (nIndex < Items.Count)) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedSirSelterenRecognitionLevels)
        End If
      End Get
    End Property

    ''' <summary>
    ''' Returns Count - 1 once the base Add has run, which is 0 for the first record; AddNew reads
    ''' the record back at that index.
    ''' </summary>
    Overridable Function Add(ByVal Item As IUserDefinedSirSelterenRecognitionLevels) As Integer Implements IUserDefinedSirSelterenRecognitionLeveles.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    ''' <summary>
    ''' If CreateNew's cast fails, the InvalidCastException is raised before anything is added.
    ''' </summary>
    Overridable Function AddNew() As IUserDefinedSirSelterenRecognitionLevels Implements IUserDefinedSirSelterenRecognitionLeveles.AddNew
      Return Item(Add(CreateNew))
    End Function

    Function CreateNew() As IUserDefinedSirSelterenRecognitionLevels Implements IUserDefinedSirSelterenRecognitionLeveles.CreateNew
      Return CType(Me.BaseCreateNew, IUserDefinedSirSelterenRecognitionLevels)
    End Function

    Overridable Sub Remove(ByVal Item As IUserDefinedSirSelterenRecognitionLevels) Implements IUserDefinedSirSelterenRecognitionLeveles.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' The table schema's Name is the full name of the list interface, and both the caption and the
    ''' table name are the physical table name.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim cls As ISchema
      cls = New Schema
      cls.Name = Me._ListInterface.FullName

      cls.ItemCaption = "USR_SIR_SELTEREN_Recognition_Levels"
      cls.TableName = "USR_SIR_SELTEREN_Recognition_Levels"
      cls.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
      Schemas.Add(cls)
    End Sub

    ''' <summary>
    ''' Prefers a public Shared PropertyDescriptors on the record type, including inherited ones,
    ''' and falls back to TypeDescriptor when there is none.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim Tp As Type
      Dim m As Reflection.MethodInfo

      Tp = App.GetAPITypeForInterface(GetType(IUserDefinedSirSelterenRecognitionLevels))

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
  ''' Record for one USR_SIR_SELTEREN_Recognition_Levels row; each constructor passes its arguments
  ''' on to BusinessObject.
  ''' </summary>
  <Serializable()> Public Class UserDefinedSirSelterenRecognitionLevels
    Inherits BusinessObject
    Implements IUserDefinedSirSelterenRecognitionLevels

    #Region "Constructors, Destructors and Factories"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' Passes Nothing as the row to the two-argument base constructor.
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
