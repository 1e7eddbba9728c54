' Strongly typed collection over the view's rows, built on BusinessObjectCollection, with the
' Schema partial describing the columns. InitializeClass names the collection and resolves the
' list and item interfaces to concrete API types, which the schema and descriptor code then read.
' Fill loads rows by the two key values, while Add, AddNew, CreateNew and Remove wrap base methods
' using the item interface type.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Shared.Utilities
Imports CALNENIX.API.User.UserDefinedInfo

Namespace UserDefinedInfo

#Region "Collection Class"


    <Serializable()> _
    Partial Public Class UserDefinedObnoraViewCmAttacheddoces
      Inherits BusinessObjectCollection
      Implements IUserDefinedObnoraViewCmAttacheddoces

#Region "Constructors"

      Public Sub New()
      End Sub

      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
      End Sub

      Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
      End Sub

      ''' <summary>
      ''' Passes serialized state to the base so that a serialized instance can be rebuilt.
      ''' </summary>
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
      End Sub

#End Region

#Region "Business Methods"

      Protected Overrides Sub InitializeClass()
        ' A name supplied through the name-and-parent constructor is kept, and only an empty name
        ' gets the default.
        If (Me.Name.Length = 0) Then Name = "UserDefinedObnoraViewCmAttacheddoces"
        CALNENIXNamespace = Enumerations.NamespaceEnum.User_Defined
        _ListInterface = GetType(IUserDefinedObnoraViewCmAttacheddoces)
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewCmAttacheddocs)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
      End Sub

      Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCmAttacheddocs Implements IUserDefinedObnoraViewCmAttacheddoces.Item
        Get
          ' An out-of-range index such as -1 or Count yields Nothing rather than an exception.
          If nIndex >= 0 And nIndex < Items.Count Then
            Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCmAttacheddocs)
          Else
            Return Nothing
          End If
        End Get
      End Property

      Public Overridable Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal ChangeId As Long) Implements IUserDefinedObnoraViewCmAttacheddoces.Fill
        ' The filter is reset first so criteria from an earlier Fill do not accumulate; for
        ' example, Fill(42, 7) filters on CustomerRelatedDocumentId "42" and ChangeId "7".
        Me.Filter.Reset()
        Me.Filter.Add("CustomerRelatedDocumentId", CType(CustomerRelatedDocumentId, String))
        Me.Filter.Add("ChangeId", CType(ChangeId, String))
        Fill()
      End Sub

      Public Overridable Shadows Function Add(ByVal Item As IUserDefinedObnoraViewCmAttacheddocs) As Integer Implements IUserDefinedObnoraViewCmAttacheddoces.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' Returns Count - 1 as the new item's index, which assumes the base appends items at the
        ' end.
        Return MyBase.Count - 1
      End Function

      Public Overridable Shadows Function AddNew() As IUserDefinedObnoraViewCmAttacheddocs Implements IUserDefinedObnoraViewCmAttacheddoces.AddNew
        ' Creates an item, appends it, then fetches it back through the index that Add returns.
        Return Me.Item(Add(CreateNew))
      End Function

      Public Shadows Function CreateNew() As IUserDefinedObnoraViewCmAttacheddocs Implements IUserDefinedObnoraViewCmAttacheddoces.CreateNew
        Return CType(MyBase.BaseCreateNew, IUserDefinedObnoraViewCmAttacheddocs)
      End Function

      Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCmAttacheddocs) Implements IUserDefinedObnoraViewCmAttacheddoces.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
      End Sub

#End Region

    End Class

#End Region


End Namespace
