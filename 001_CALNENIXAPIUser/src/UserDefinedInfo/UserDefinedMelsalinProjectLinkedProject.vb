' Represents one row that links a project to another project. Each column is exposed as a typed
' property that reads and writes through the base BusinessObject's Getter and Setter, keyed by
' property name. Those names must match the property names defined in the collection's
' InitializeSchema, which maps them to columns of USR_MELSALIN_PROJECT_LINKED_PROJECT. LinkType
' holds a code object, and LinkTypeString is a text view over that same stored value, not a
' separate field.
Option Strict Off
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedMelsalinProjectLinkedProject
    Inherits BusinessObject
    Implements IUserDefinedMelsalinProjectLinkedProject

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes Nothing as the row, so the item belongs to Container but starts without an existing
    ''' DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Used when a serialized instance is read back; info and context go unchanged to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

#Region " Properties "

    ''' <summary>
    ''' Each property reads and writes by a string name, so renaming a property without changing
    ''' this string and the matching Name in the collection schema breaks the mapping.
    ''' </summary>
    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectLinkedProject.ProjectId
      Get
        ' CType converts whatever Getter returns to Long; with Option Strict Off, a value that
        ' cannot be converted raises an exception at run time rather than at compile time.
        Return CType(Getter("ProjectId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ProjectId", Value)
      End Set
    End Property

    Public Overridable Property LinkedProjectId() As Long Implements IUserDefinedMelsalinProjectLinkedProject.LinkedProjectId
      Get
        Return CType(Getter("LinkedProjectId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("LinkedProjectId", Value)
      End Set
    End Property

    Public Overridable Property LinkType() As ICode Implements IUserDefinedMelsalinProjectLinkedProject.LinkType
      Get
        Return CType(Getter("LinkType"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("LinkType", Value)
      End Set
    End Property

    Public Overridable Property LinkTypeString() As String Implements IUserDefinedMelsalinProjectLinkedProject.LinkTypeString
      Get
        ' Returns the code text of the stored LinkType, or an empty string when no code object is
        ' set, so callers of this getter never receive Nothing.
        Dim c As ICode = CType(Getter("LinkType"), ICode)
        If c Is Nothing Then Return String.Empty
        Return c.Code
      End Get
      Set(ByVal Value As String)

        ' Writing the string does not store text: it looks Value up through List on the LinkType
        ' property and stores the resulting code object, so the getter above later returns that
        ' object's Code.
        LinkType = LinkType.List(Value).ToCodeObject

      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectLinkedProject.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectLinkedProject.AddedOn
      Get
        Return CType(Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectLinkedProject.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectLinkedProject.ChangedOn
      Get
        Return CType(Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectLinkedProject.ConcurrencyId
      Get
        Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

#End Region

  End Class

End Namespace
