' Extends the base customer activity business object with user-defined fields, each stored and
' fetched through the inherited Getter and Setter under a key equal to the property's own name.
' Code-valued fields come in pairs: an ICode property holds the code object, and a companion
' String property reads its Code text and writes by resolving text back into a code object for
' that same field. Plain value fields cast the stored object to the declared type, and one
' read-only property exposes a related orders collection. Every constructor only forwards to the
' matching base constructor.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo

Namespace CustomerInfo

  ''' <summary>
  ''' Serializable so instances can go through .NET serialization; the matching streaming
  ''' constructor is at the end of the class.
  ''' </summary>
  <Serializable()> _
  Public Class CustomerActivity
    Inherits Base.CustomerInfo.CustomerActivity

#Region " Business Methods "

    ''' <summary>
    ''' Bindable(True) marks the property for data binding; the key string must stay identical
    ''' between getter and setter, and between this property and its String companion.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable Property UserDefinedCallerRelation() As ICode
      Get
        Return CType(Getter("UserDefinedCallerRelation"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedCallerRelation", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedCallerRelationString() As String
      Get
        ' Reads the same key directly instead of calling UserDefinedCallerRelation, so the text
        ' reflects the stored object even if that property is overridden.
        Dim a As ICode = CType(Getter("UserDefinedCallerRelation"), ICode)
        ' An unset code yields an empty string instead of Nothing, so a missing code shows as
        ' empty text.
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Resolves the text through the List of the code object currently held, then stores the
        ' resulting code object through the ICode property, so the lookup uses that field's own
        ' code list.
        UserDefinedCallerRelation = UserDefinedCallerRelation.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedComplexity() As ICode
      Get
        Return CType(Getter("UserDefinedComplexity"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedComplexity", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedComplexityString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedComplexity"), ICode)
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Same text-to-code resolution as the caller relation field, using the complexity field's
        ' current list.
        UserDefinedComplexity = UserDefinedComplexity.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedEntryDate() As DateTime
      Get
        ' CDate of Nothing gives Date's default value (midnight of year 1), so an unset entry date
        ' reads as that minimum rather than failing.
        Return CDate(Getter("UserDefinedEntryDate"))
      End Get
      Set(ByVal value As DateTime)
        Setter("UserDefinedEntryDate", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedHighroadMessageId() As String
      Get
        Return CType(Getter("UserDefinedHighroadMessageId"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedHighroadMessageId", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedHighroadMessageSubject() As String
      Get
        Return CType(Getter("UserDefinedHighroadMessageSubject"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedHighroadMessageSubject", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedHighroadSocialShareLinkClicks() As Integer
      Get
        ' CType of Nothing to Integer yields 0, so an unset click count reads as zero.
        Return CType(Getter("UserDefinedHighroadSocialShareLinkClicks"), Integer)
      End Get
      Set(ByVal value As Integer)
        Setter("UserDefinedHighroadSocialShareLinkClicks", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedLocation() As ICode
      Get
        Return CType(Getter("UserDefinedLocation"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedLocation", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedLocationString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedLocation"), ICode)
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Location follows the same pattern: empty text when no code is set, and text mapped to a
        ' code through the current value's List on write.
        UserDefinedLocation = UserDefinedLocation.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedMemStatus() As ICode
      Get
        Return CType(Getter("UserDefinedMemStatus"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedMemStatus", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedMemStatusString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedMemStatus"), ICode)
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Membership status text is converted through the current code object's List before it is
        ' stored as an ICode.
        UserDefinedMemStatus = UserDefinedMemStatus.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedOpportunityCode() As String
      Get
        Return CType(Getter("UserDefinedOpportunityCode"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedOpportunityCode", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedOrderNum() As String
      Get
        Return CType(Getter("UserDefinedOrderNum"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedOrderNum", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedPrimaryCareGiver() As String
      Get
        Return CType(Getter("UserDefinedPrimaryCareGiver"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedPrimaryCareGiver", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedPriority() As ICode
      Get
        Return CType(Getter("UserDefinedPriority"), ICode)
      End Get
      Set(ByVal value As ICode)
        Setter("UserDefinedPriority", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedPriorityString() As String
      Get
        Dim a As ICode = CType(Getter("UserDefinedPriority"), ICode)
        If a Is Nothing Then Return String.Empty
        Return a.Code
      End Get
      Set(ByVal value As String)
        ' Priority text is resolved the same way before being stored.
        UserDefinedPriority = UserDefinedPriority.List(value).ToCodeObject
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedProposalId() As String
      Get
        Return CType(Getter("UserDefinedProposalId"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedProposalId", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedOpportunity() As String
      Get
        Return CType(Getter("UserDefinedOpportunity"), String)
      End Get
      Set(ByVal value As String)
        Setter("UserDefinedOpportunity", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedObritecPlan() As Int64
      Get
        ' Int64 field; an unset value casts to 0.
        Return CType(Getter("UserDefinedObritecPlan"), Int64)
      End Get
      Set(ByVal value As Int64)
        Setter("UserDefinedObritecPlan", value)
      End Set
    End Property

    <Bindable(True)> _
    Public Overridable Property UserDefinedLinkedOrderCount() As Integer
      Get
        ' An unset linked order count reads as 0 after the cast.
        Return CType(Getter("UserDefinedLinkedOrderCount"), Integer)
      End Get
      Set(ByVal value As Integer)
        Setter("UserDefinedLinkedOrderCount", value)
      End Set
    End Property

    ''' <summary>
    ''' Read-only: callers get the collection stored under this key and work on its contents; this
    ''' class offers no way to replace the collection itself.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedCustomerActivityOrders() As IUserDefinedCustomerActivityOrders
      Get
        Return CType(Getter("UserDefinedCustomerActivityOrders"), IUserDefinedCustomerActivityOrders)
      End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Each constructor passes its arguments straight to the base class, which does all
    ''' initialization.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Streaming constructor with the signature .NET serialization calls when deserializing; it
    ''' hands the stored state to the base.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

  End Class

End Namespace
