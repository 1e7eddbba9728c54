' Presents one user-defined customer update record as a business object whose values all live in
' the base class store, read and written through Getter and Setter by string key. The constructors
' hand off to the base class to build an empty object, one inside a collection, one backed by a
' DataRow, one from a schema, or one rebuilt by deserialization. Scalar properties cast stored
' values to their declared types. ChangeTypeString wraps the ChangeType code object, and six
' read-only properties return child collections kept under their own keys. Each getter and setter
' pair must use the same key string, or reads will miss writes.
Option Strict On
Option Explicit On
Option Infer Off

Imports CALNENIX.API.Core
Imports System.Data
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

''' <summary>
''' The Serializable mark works with the SerializationInfo constructor below, so a serialized
''' instance can be rebuilt entirely by the base class.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerUpdate

#Region " Business Object "

    Inherits BusinessObject
    Implements IUserDefinedCustomerUpdate

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Nothing is passed as the row, so this overload matches the row-taking one called without
        ' a DataRow.
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.new(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization entry point; restoring the stored values is left wholly to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdate.MasterCustomerId
        Get
            Return CType(Getter("MasterCustomerId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdate.SubcustomerId
        Get
            ' Under VB conversion rules, a Nothing returned by Getter becomes 0 here rather than
            ' raising an error, so an unset SubcustomerId reads as 0.
            Return CType(Getter("SubcustomerId"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property
    Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdate.ChangeId
        Get
            Return CType(Getter("ChangeId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ChangeId", Value)
        End Set
    End Property
    Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdate.LabelName
        Get
            Return CType(Getter("LabelName"), String)
        End Get
        Set(ByVal Value As String)
            Setter("LabelName", Value)
        End Set
    End Property
    Public Overridable Property ChangeType() As CALNENIX.API.Core.ICode Implements IUserDefinedCustomerUpdate.ChangeType
        Get
            Return CType(Getter("ChangeType"), CALNENIX.API.Core.ICode)
        End Get
        Set(ByVal Value As CALNENIX.API.Core.ICode)
            Setter("ChangeType", Value)
        End Set
    End Property
    Public Overridable Property ChangeTypeString() As String Implements IUserDefinedCustomerUpdate.ChangeTypeString
        Get
            Dim Code As CALNENIX.API.Core.ICode
            ' The raw stored value is read instead of the ChangeType property, so an override of
            ' ChangeType in a subclass does not change what this getter sees.
            Code = CType(Getter("ChangeType"), CALNENIX.API.Core.ICode)
            ' An unset change type reads as an empty string, not Nothing.
            If Code Is Nothing Then Return String.Empty

            Return Code.Code
        End Get
        Set(ByVal Value As String)
            ' ChangeType must already hold a code object, because Value is looked up in that
            ' object's List. The matching entry is turned into a code object and assigned through
            ' the ChangeType property, so any override of that property still applies.
            ChangeType = Me.ChangeType.List.Item(Value).ToCodeObject()
        End Set
    End Property
    Public Overridable Property CompleteFlag() As Boolean Implements IUserDefinedCustomerUpdate.CompleteFlag
        Get
            ' A Nothing from Getter converts to False, so an unset flag reads as not complete.
            Return CType(Getter("CompleteFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("CompleteFlag", Value)
        End Set
    End Property
    Public Overridable Property CompletedDate() As Date Implements IUserDefinedCustomerUpdate.CompletedDate
        Get
            ' A Nothing from Getter converts to Date.MinValue (1 January 0001), which callers may
            ' need to treat as not completed yet.
            Return CType(Getter("CompletedDate"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("CompletedDate", Value)
        End Set
    End Property
    Public Overridable Property CompletedBy() As String Implements IUserDefinedCustomerUpdate.CompletedBy
        Get
            Return CType(Getter("CompletedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("CompletedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdate.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerUpdate.AddedOn
        Get
            ' The same Nothing-to-Date.MinValue conversion applies to AddedOn and ChangedOn.
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdate.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerUpdate.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdate.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property
    ''' <summary>
    ''' Bindable(True) exposes the collection to data binding. The property has no setter, so
    ''' callers can change the collection's contents but cannot replace the collection itself.
    ''' </summary>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateAddrAdds() As IUserDefinedCustomerUpdateAddrAdds
        Get
            Return CType(Getter("UserDefinedCustomerUpdateAddrAdds"), IUserDefinedCustomerUpdateAddrAdds)
        End Get
    End Property
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateCommunicationAdds() As IUserDefinedCustomerUpdateCommunicationAdds
        Get
            Return CType(Getter("UserDefinedCustomerUpdateCommunicationAdds"), IUserDefinedCustomerUpdateCommunicationAdds)
        End Get
    End Property
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateEmpChanges() As IUserDefinedCustomerUpdateEmpChanges
        Get
            Return CType(Getter("UserDefinedCustomerUpdateEmpChanges"), IUserDefinedCustomerUpdateEmpChanges)
        End Get
    End Property
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateEmpRemoves() As IUserDefinedCustomerUpdateEmpRemoves
        Get
            Return CType(Getter("UserDefinedCustomerUpdateEmpRemoves"), IUserDefinedCustomerUpdateEmpRemoves)
        End Get
    End Property
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateEmpTransfers() As IUserDefinedCustomerUpdateEmpTransfers
        Get
            Return CType(Getter("UserDefinedCustomerUpdateEmpTransfers"), IUserDefinedCustomerUpdateEmpTransfers)
        End Get
    End Property
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerUpdateOthers() As IUserDefinedCustomerUpdateOthers
        Get
            ' A stored Nothing passes through as Nothing. A stored object that does not implement
            ' the interface raises InvalidCastException here, and the same holds for each child
            ' collection property above.
            Return CType(Getter("UserDefinedCustomerUpdateOthers"), IUserDefinedCustomerUpdateOthers)
        End Get
    End Property
#End Region

End Class

End Namespace
