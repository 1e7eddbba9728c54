' Presents one opportunity-attachment record as a read-only business object built on
' BusinessObject. Every property fetches its value by field name through the inherited Getter and
' casts it to a fixed .NET type. The constructors only forward their arguments to the base class,
' so the base class decides whether values come from a container with a DataRow, a schema or
' serialized state. Each property implements the matching member of IUserDefinedOppAttachmentView,
' so callers can work against the interface, and this class keeps no fields of its own.
Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.API.Generated.UserDefinedInfo


Namespace UserDefinedInfo


    ''' <summary>
    ''' Together with the SerializationInfo constructor below, this attribute lets instances be
    ''' written to and rebuilt from a serialization stream.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedOppAttachmentView
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedOppAttachmentView


#Region "Constructors"

        ''' <summary>
        ''' Builds an instance with no container, row or schema; any setup is left to
        ''' BusinessObject.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            ' Passing Nothing as the row ties the object to its collection and leaves the base
            ' class to handle the absence of row data.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, _
                       ByVal Row As DataRow)
            ' The usual path when a collection wraps an existing DataRow, since both are handed to
            ' the base class unchanged.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Hands the schema to the base class, which then owns how fields are described.
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' This is the signature the runtime calls when deserializing an ISerializable type,
            ' and the base class restores all state.
            MyBase.New(info, context)
        End Sub

#End Region


#Region "Properties"

        ''' <summary>
        ''' Every getter follows the same pattern: it calls Getter with a field name and converts
        ''' the returned Object with CType. Option Strict On forbids an implicit narrowing from
        ''' Object, so the cast is required. The name string must match the key the base class uses;
        ''' renaming the property does not rename the key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property CustomerRelatedDocumentId() As Int64 Implements IUserDefinedOppAttachmentView.CustomerRelatedDocumentId
            Get
                ' If Getter yields something CType cannot turn into Int64, such as DBNull, the
                ' read throws InvalidCastException instead of returning zero.
                Return CType(Getter("CustomerRelatedDocumentId"), Int64)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property MasterCustomerId() As String Implements IUserDefinedOppAttachmentView.MasterCustomerId
            Get
                ' For String, CType leaves a null reference unchanged, so callers may receive
                ' Nothing.
                Return CType(Getter("MasterCustomerId"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property SubcustomerId() As System.Int32 Implements IUserDefinedOppAttachmentView.SubcustomerId
            Get
                ' This id is Int32, narrower than the Int64 ids. If the stored value is an Int64
                ' above 2147483647, CType throws OverflowException.
                Return CType(Getter("SubcustomerId"), System.Int32)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentCode() As String Implements IUserDefinedOppAttachmentView.RelatedDocumentCode
            Get
                Return CType(Getter("RelatedDocumentCode"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentSubcode() As String Implements IUserDefinedOppAttachmentView.RelatedDocumentSubcode
            Get
                Return CType(Getter("RelatedDocumentSubcode"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentDescription() As String Implements IUserDefinedOppAttachmentView.RelatedDocumentDescription
            Get
                Return CType(Getter("RelatedDocumentDescription"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentPath() As String Implements IUserDefinedOppAttachmentView.RelatedDocumentPath
            Get
                Return CType(Getter("RelatedDocumentPath"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentDate() As DateTime Implements IUserDefinedOppAttachmentView.RelatedDocumentDate
            Get
                ' It is declared as DateTime, not Nullable, so callers cannot get a null date; an
                ' absent value fails or converts according to what Getter returns.
                Return CType(Getter("RelatedDocumentDate"), DateTime)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property RelatedDocumentYear() As String Implements IUserDefinedOppAttachmentView.RelatedDocumentYear
            Get
                ' The year is kept as a String, and no numeric conversion or range check is
                ' applied.
                Return CType(Getter("RelatedDocumentYear"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property AddedBy() As String Implements IUserDefinedOppAttachmentView.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property AddedOn() As DateTime Implements IUserDefinedOppAttachmentView.AddedOn
            Get
                Return CType(Getter("AddedOn"), DateTime)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property ChangedBy() As String Implements IUserDefinedOppAttachmentView.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property ChangedOn() As DateTime Implements IUserDefinedOppAttachmentView.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property ConcurrencyId() As Int64 Implements IUserDefinedOppAttachmentView.ConcurrencyId
            Get
                ' ConcurrencyId can only be read here, like every other property; nothing in this
                ' class changes it.
                Return CType(Getter("ConcurrencyId"), Int64)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property Comments() As String Implements IUserDefinedOppAttachmentView.Comments
            Get
                Return CType(Getter("Comments"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property UserDefinedOpportunityCode() As String Implements IUserDefinedOppAttachmentView.UserDefinedOpportunityCode
            Get
                Return CType(Getter("UserDefinedOpportunityCode"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property Description() As String Implements IUserDefinedOppAttachmentView.Description
            Get
                Return CType(Getter("Description"), String)
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Overridable Property OpportunityId() As Int64 Implements IUserDefinedOppAttachmentView.OpportunityId
            Get
                ' The Int64 cast rules described for CustomerRelatedDocumentId apply to this field
                ' too.
                Return CType(Getter("OpportunityId"), Int64)
            End Get
        End Property

#End Region


    End Class

End Namespace
