' Typed collection for the USR_SIR_Nomination_Update_tbl table. InitializeClass records the list
' and item interfaces and looks up their concrete classes through [Global].App. InitializeSchema
' then reads the list interface when describing the table. The public members convert between
' IUserDefinedSirNominationUpdateTbl and the untyped base, and AddNew combines CreateNew, Add and
' the indexer.
Namespace UserDefinedInfo
<Serializable()> Public Class UserDefinedSirNominationUpdateTbls
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedSirNominationUpdateTbls


#Region " Constructors "
    Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

    ' This constructor is used when deserializing this collection
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub
#End Region

#Region " InitializeClass Method "
    ''' <summary>
    ''' The name is filled in only when it is empty, so an existing name survives. CALNENIXNamespace
    ''' and the four type fields are overwritten each time.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedSirNominationUpdateTbls"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
        _ListInterface = GetType(IUserDefinedSirNominationUpdateTbls)
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedSirNominationUpdateTbl)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region

#Region " Public Interface Class "
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNominationUpdateTbl Implements IUserDefinedSirNominationUpdateTbls.Item
        Get
            ' Indexes below 0 or at or beyond Count give Nothing instead of throwing; with three
            ' items, 0 to 2 return the cast item and 3 returns Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedSirNominationUpdateTbl)
      Else
        Return Nothing
      End If
    End Get
  End Property

    Public Overridable Function Add(ByVal Item As IUserDefinedSirNominationUpdateTbl) As Integer Implements IUserDefinedSirNominationUpdateTbls.Add
    MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
    ' The index is derived as Count - 1 after the base add, so with four items beforehand it
    ' returns 4.
    Return Me.Count - 1
  End Function

    Public Overridable Function AddNew() As IUserDefinedSirNominationUpdateTbl Implements IUserDefinedSirNominationUpdateTbls.AddNew
    ' Fetches the new item back through the typed indexer using the index from Add.
    Return Me(Me.Add(Me.CreateNew))
  End Function

    Public Function CreateNew() As IUserDefinedSirNominationUpdateTbl Implements IUserDefinedSirNominationUpdateTbls.CreateNew
    Return CType(MyBase.BaseCreateNew, IUserDefinedSirNominationUpdateTbl)
  End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedSirNominationUpdateTbl) Implements IUserDefinedSirNominationUpdateTbls.Remove
    MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
  End Sub
#End Region

#Region " InitializeSchema Method "
    Protected Overrides Sub InitializeSchema()
        Dim d As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
        ' Depends on _ListInterface, which InitializeClass assigns, so that method must run first.
        ' The caption and the table name are identical.
        d.Name = _ListInterface.FullName
        d.ItemCaption = "USR_SIR_Nomination_Update_tbl"
        d.TableName = "USR_SIR_Nomination_Update_tbl"
        d.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
    Me.Schemas.Add(d)
  End Sub
#End Region

#Region " PropertyDescriptors Method "
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim m As System.Reflection.MethodInfo
        Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirNominationUpdateTbl))
        ' FlattenHierarchy includes inherited public shared methods in the search. When no
        ' PropertyDescriptors is found, the item class's reflected properties are returned;
        ' otherwise the method is invoked without a target or arguments.
        m = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If m Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Else
            Return CType(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
#End Region


End Class
End Namespace
