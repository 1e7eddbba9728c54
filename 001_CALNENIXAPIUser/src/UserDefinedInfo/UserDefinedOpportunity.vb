' Represents one opportunity record as a business object that keeps all of its values in the
' inherited store, reading and writing each one through Getter and Setter under a string key equal
' to the property's own name. The constructors only pass their arguments to BusinessObject: an
' owning collection with or without a DataRow, a schema, or serialization data. Coded fields come
' in pairs: an ICode property holds the code object, and its String twin exposes that object's
' Code or, when assigned, resolves a string to a code object through the current code's List. The
' child collections at the end are read-only and are fetched from the same store by key.
#Region "using statements"
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

#End Region

Namespace UserDefinedInfo

    ''' <summary>
    ''' The Serializable attribute lets formatter-based serialization handle instances.
    ''' Deserialization runs through the (info, context) constructor, which hands everything to the
    ''' base class, so the only state that round-trips is whatever the base class saves for Getter
    ''' and Setter.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedOpportunity
        Inherits BusinessObject
        Implements IUserDefinedOpportunity


        ''' <summary>
        ''' There is no explicit MyBase.New call, so Visual Basic implicitly calls the base
        ''' parameterless constructor. The object starts with no container, row or schema, and
        ''' anything Getter reads depends on what the base class sets up in that case.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passing Nothing as the row ties the object to its owning collection without a
            ' backing DataRow, which is the shape used for a new record not yet loaded from data.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Binds the object to an existing DataRow owned by the given collection, so Getter and
            ' Setter work against that row's values.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the object from a schema alone, with no owning collection.
            MyBase.New(Schema)
        End Sub

        ' Serialization Constructor
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Called by the serialization formatter rather than by user code. All restored values
            ' come from the base class, because this class declares no fields of its own.
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Bindable(True) tells data-binding designers that this property is meant for binding. The
        ''' ICode properties and their String twins lack this attribute, so designers do not offer
        ''' them the same way.
        ''' </summary>
        <Bindable(True)> _
           Public Overridable Property MasterCustomerId As String Implements IUserDefinedOpportunity.MasterCustomerId
            Get
                ' Every simple property follows this shape. The literal key is the only link
                ' between the property and its stored value, so renaming a property without
                ' renaming its key string leaves it reading and writing the old key.
                Return Getter("MasterCustomerId")
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property SubcustomerId As Int32 Implements IUserDefinedOpportunity.SubcustomerId
            Get
                ' The value coming back from Getter is converted to Int32 on return. If the stored
                ' value cannot be converted to that type, the error surfaces in this getter rather
                ' than in Getter.
                Return Getter("SubcustomerId")
            End Get
            Set(ByVal Value As Int32)
                Setter("SubcustomerId", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property OpportunityId As Int64 Implements IUserDefinedOpportunity.OpportunityId
            Get
                ' The identifier is an Int64, wider than the Int32 sub-identifiers. Any value
                ' assigned here should be stored and read back as a 64-bit number.
                Return Getter("OpportunityId")
            End Get
            Set(ByVal Value As Int64)
                Setter("OpportunityId", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property AddedBy As String Implements IUserDefinedOpportunity.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property AddedOn As DateTime Implements IUserDefinedOpportunity.AddedOn
            Get
                ' AddedOn is a DateTime, which is a value type, so this getter cannot return
                ' Nothing. The result therefore depends on what Getter yields when no date is
                ' stored.
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ChangedBy As String Implements IUserDefinedOpportunity.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property


        Public Overridable Property OpportunityType As ICode Implements IUserDefinedOpportunity.OpportunityType
            Get
                ' Returns the stored code object itself, without Bindable. Its String twin below
                ' reads and writes the same key.
                Return Getter("OpportunityType")
            End Get
            Set(ByVal Value As ICode)
                Setter("OpportunityType", Value)
            End Set
        End Property


        Public Overridable Property OpportunityTypeString As String Implements IUserDefinedOpportunity.OpportunityTypeString
            Get
                ' The result is first placed in an ICode variable so it can be tested for Nothing
                ' before its Code is read.
                Dim _result As ICode
                _result = Getter("OpportunityType")
                ' When no code object is stored, the getter returns String.Empty instead of
                ' Nothing. Otherwise it returns the object's Code; for example, a stored code
                ' whose Code is "A" yields "A". Bound text controls therefore always receive a
                ' string.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The string is resolved through the List of the current OpportunityType, so this
                ' setter relies on a code object already being stored under that key. The
                ' looked-up entry is turned into a code object by ToCodeObject and assigned
                ' through the OpportunityType setter, which stores it with Setter.
                OpportunityType = OpportunityType.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ChangedOn As DateTime Implements IUserDefinedOpportunity.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ConcurrencyId As Int64 Implements IUserDefinedOpportunity.ConcurrencyId
            Get
                ' Stored and read as an Int64 in the same way as OpportunityId. No check or
                ' comparison against this value happens in this class.
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Int64)
                Setter("ConcurrencyId", Value)
            End Set
        End Property


        Public Overridable Property OpportunityStatus As ICode Implements IUserDefinedOpportunity.OpportunityStatus
            Get
                ' The status code object is kept under the "OpportunityStatus" key. That key is
                ' separate from the "Status" key used further down, so the two properties do not
                ' share a value.
                Return Getter("OpportunityStatus")
            End Get
            Set(ByVal Value As ICode)
                Setter("OpportunityStatus", Value)
            End Set
        End Property


        Public Overridable Property OpportunityStatusString As String Implements IUserDefinedOpportunity.OpportunityStatusString
            Get
                Dim _result As ICode
                _result = Getter("OpportunityStatus")
                ' If nothing is stored, the result is String.Empty. This makes an unset status
                ' indistinguishable from one whose Code is itself empty.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup runs through the current OpportunityStatus's List, so a code object
                ' must already be present before a string can be assigned. The result is written
                ' back via the OpportunityStatus setter.
                OpportunityStatus = OpportunityStatus.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property Description As String Implements IUserDefinedOpportunity.Description
            Get
                Return Getter("Description")
            End Get
            Set(ByVal Value As String)
                Setter("Description", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property DateAdded As DateTime Implements IUserDefinedOpportunity.DateAdded
            Get
                ' DateAdded uses its own key, distinct from "AddedOn", so setting one date does
                ' not change the other.
                Return Getter("DateAdded")
            End Get
            Set(ByVal Value As DateTime)
                Setter("DateAdded", Value)
            End Set
        End Property


        Public Overridable Property LeadSource As ICode Implements IUserDefinedOpportunity.LeadSource
            Get
                Return Getter("LeadSource")
            End Get
            Set(ByVal Value As ICode)
                Setter("LeadSource", Value)
            End Set
        End Property


        Public Overridable Property LeadSourceString As String Implements IUserDefinedOpportunity.LeadSourceString
            Get
                Dim _result As ICode
                _result = Getter("LeadSource")
                ' This follows the same null-to-empty rule as the other String twins, reading the
                ' "LeadSource" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup depends on LeadSource already holding a code object whose List can
                ' resolve the string.
                LeadSource = LeadSource.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property OpportunityDate As DateTime Implements IUserDefinedOpportunity.OpportunityDate
            Get
                Return Getter("OpportunityDate")
            End Get
            Set(ByVal Value As DateTime)
                Setter("OpportunityDate", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property CloseDate As DateTime Implements IUserDefinedOpportunity.CloseDate
            Get
                ' CloseDate is stored independently of OpportunityDate. No ordering between the
                ' two dates is enforced here.
                Return Getter("CloseDate")
            End Get
            Set(ByVal Value As DateTime)
                Setter("CloseDate", Value)
            End Set
        End Property


        Public Overridable Property Probability As ICode Implements IUserDefinedOpportunity.Probability
            Get
                Return Getter("Probability")
            End Get
            Set(ByVal Value As ICode)
                Setter("Probability", Value)
            End Set
        End Property


        Public Overridable Property ProbabilityString As String Implements IUserDefinedOpportunity.ProbabilityString
            Get
                Dim _result As ICode
                _result = Getter("Probability")
                ' The probability is kept as a code object rather than a number, so this returns
                ' its Code text and not a numeric percentage.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' This resolves the string through the current Probability's List and stores the
                ' resulting code object under the "Probability" key.
                Probability = Probability.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ProjectBudget As String Implements IUserDefinedOpportunity.ProjectBudget
            Get
                ' ProjectBudget is typed as String, unlike the Decimal revenue properties, so no
                ' numeric conversion happens on get or set.
                Return Getter("ProjectBudget")
            End Get
            Set(ByVal Value As String)
                Setter("ProjectBudget", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ReferredByName As String Implements IUserDefinedOpportunity.ReferredByName
            Get
                Return Getter("ReferredByName")
            End Get
            Set(ByVal Value As String)
                Setter("ReferredByName", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ReferredByMid As String Implements IUserDefinedOpportunity.ReferredByMid
            Get
                Return Getter("ReferredByMid")
            End Get
            Set(ByVal Value As String)
                Setter("ReferredByMid", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ReferredBySid As Int32 Implements IUserDefinedOpportunity.ReferredBySid
            Get
                ' The value is stored as Int32 under "ReferredBySid" and pairs with the String
                ' ReferredByMid above. Each is read and written separately.
                Return Getter("ReferredBySid")
            End Get
            Set(ByVal Value As Int32)
                Setter("ReferredBySid", Value)
            End Set
        End Property


        Public Overridable Property NextStep As ICode Implements IUserDefinedOpportunity.NextStep
            Get
                Return Getter("NextStep")
            End Get
            Set(ByVal Value As ICode)
                Setter("NextStep", Value)
            End Set
        End Property


        Public Overridable Property NextStepString As String Implements IUserDefinedOpportunity.NextStepString
            Get
                Dim _result As ICode
                _result = Getter("NextStep")
                ' Reading NextStepString never changes the stored value. It only projects the Code
                ' of the object under "NextStep".
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' Assigning a string needs an existing NextStep code object for its List. The
                ' chosen code object then replaces it under the same key.
                NextStep = NextStep.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property NextStepUpdateDate As DateTime Implements IUserDefinedOpportunity.NextStepUpdateDate
            Get
                ' NextStepUpdateDate is not updated when NextStep changes. The two values are set
                ' independently.
                Return Getter("NextStepUpdateDate")
            End Get
            Set(ByVal Value As DateTime)
                Setter("NextStepUpdateDate", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property OpportunityCode As String Implements IUserDefinedOpportunity.OpportunityCode
            Get
                Return Getter("OpportunityCode")
            End Get
            Set(ByVal Value As String)
                Setter("OpportunityCode", Value)
            End Set
        End Property


        Public Overridable Property Status As ICode Implements IUserDefinedOpportunity.Status
            Get
                ' The "Status" key is separate from "OpportunityStatus", so each holds its own
                ' code object.
                Return Getter("Status")
            End Get
            Set(ByVal Value As ICode)
                Setter("Status", Value)
            End Set
        End Property


        Public Overridable Property StatusString As String Implements IUserDefinedOpportunity.StatusString
            Get
                Dim _result As ICode
                _result = Getter("Status")
                ' Same null-to-empty rule, applied to the "Status" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' Resolution goes through the current Status's List, so a code object must already
                ' be stored under "Status".
                Status = Status.List(Value).ToCodeObject()
            End Set
        End Property


        Public Overridable Property Reason As ICode Implements IUserDefinedOpportunity.Reason
            Get
                Return Getter("Reason")
            End Get
            Set(ByVal Value As ICode)
                Setter("Reason", Value)
            End Set
        End Property


        Public Overridable Property ReasonString As String Implements IUserDefinedOpportunity.ReasonString
            Get
                Dim _result As ICode
                _result = Getter("Reason")
                ' Same null-to-empty rule, applied to the "Reason" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The string is resolved by the current Reason's List and written back through the
                ' Reason setter.
                Reason = Reason.List(Value).ToCodeObject()
            End Set
        End Property


        Public Overridable Property Phases As ICode Implements IUserDefinedOpportunity.Phases
            Get
                Return Getter("Phases")
            End Get
            Set(ByVal Value As ICode)
                Setter("Phases", Value)
            End Set
        End Property


        Public Overridable Property PhasesString As String Implements IUserDefinedOpportunity.PhasesString
            Get
                Dim _result As ICode
                _result = Getter("Phases")
                ' Same null-to-empty rule, applied to the "Phases" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' Phases must already hold a code object for its List to resolve the string.
                Phases = Phases.List(Value).ToCodeObject()
            End Set
        End Property


           <Bindable(True)> _
           Public Overridable Property FollowUp As Boolean Implements IUserDefinedOpportunity.FollowUp
            Get
                ' FollowUp is a Boolean value type, so this getter cannot return Nothing. The
                ' result depends on what Getter yields for an unset flag.
                Return Getter("FollowUp")
            End Get
            Set(ByVal Value As Boolean)
                Setter("FollowUp", Value)
            End Set
        End Property


           <Bindable(True)> _
           Public Overridable Property StatusDate As DateTime Implements IUserDefinedOpportunity.StatusDate
            Get
                ' StatusDate is not set automatically when Status or OpportunityStatus changes.
                ' All three are assigned independently.
                Return Getter("StatusDate")
            End Get
            Set(ByVal Value As DateTime)
                Setter("StatusDate", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ProspectMcid As String Implements IUserDefinedOpportunity.ProspectMcid
            Get
                Return Getter("ProspectMcid")
            End Get
            Set(ByVal Value As String)
                Setter("ProspectMcid", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ProspectScid As Int32 Implements IUserDefinedOpportunity.ProspectScid
            Get
                ' The value is stored as Int32 under "ProspectScid", alongside the String
                ' "ProspectMcid" key above.
                Return Getter("ProspectScid")
            End Get
            Set(ByVal Value As Int32)
                Setter("ProspectScid", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ProspectName As String Implements IUserDefinedOpportunity.ProspectName
            Get
                Return Getter("ProspectName")
            End Get
            Set(ByVal Value As String)
                Setter("ProspectName", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property SalesRepId As String Implements IUserDefinedOpportunity.SalesRepId
            Get
                Return Getter("SalesRepId")
            End Get
            Set(ByVal Value As String)
                Setter("SalesRepId", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property SalesRepName As String Implements IUserDefinedOpportunity.SalesRepName
            Get
                Return Getter("SalesRepName")
            End Get
            Set(ByVal Value As String)
                Setter("SalesRepName", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ActualRevenue As Decimal Implements IUserDefinedOpportunity.ActualRevenue
            Get
                ' The value is stored and returned as Decimal, which avoids floating-point
                ' rounding on money amounts.
                Return Getter("ActualRevenue")
            End Get
            Set(ByVal Value As Decimal)
                Setter("ActualRevenue", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property ForecastedRevenue As Decimal Implements IUserDefinedOpportunity.ForecastedRevenue
            Get
                ' Forecasted and actual revenue use separate keys, and neither is derived from the
                ' other or from Probability.
                Return Getter("ForecastedRevenue")
            End Get
            Set(ByVal Value As Decimal)
                Setter("ForecastedRevenue", Value)
            End Set
        End Property


        Public Overridable Property Priority As ICode Implements IUserDefinedOpportunity.Priority
            Get
                Return Getter("Priority")
            End Get
            Set(ByVal Value As ICode)
                Setter("Priority", Value)
            End Set
        End Property


        Public Overridable Property PriorityString As String Implements IUserDefinedOpportunity.PriorityString
            Get
                Dim _result As ICode
                _result = Getter("Priority")
                ' Same null-to-empty rule, applied to the "Priority" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup depends on Priority already holding a code object whose List resolves
                ' the string.
                Priority = Priority.List(Value).ToCodeObject()
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property OrderNumber As String Implements IUserDefinedOpportunity.OrderNumber
            Get
                Return Getter("OrderNumber")
            End Get
            Set(ByVal Value As String)
                Setter("OrderNumber", Value)
            End Set
        End Property


        <Bindable(True)> _
           Public Overridable Property Comments As String Implements IUserDefinedOpportunity.Comments
            Get
                Return Getter("Comments")
            End Get
            Set(ByVal Value As String)
                Setter("Comments", Value)
            End Set
        End Property


        Public Overridable Property ProductType As ICode Implements IUserDefinedOpportunity.ProductType
            Get
                Return Getter("ProductType")
            End Get
            Set(ByVal Value As ICode)
                Setter("ProductType", Value)
            End Set
        End Property


        Public Overridable Property ProductTypeString As String Implements IUserDefinedOpportunity.ProductTypeString
            Get
                Dim _result As ICode
                _result = Getter("ProductType")
                ' Same null-to-empty rule, applied to the "ProductType" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The string is resolved through the current ProductType's List. Changing
                ' ProductType does not touch ProductSubtype, so the two can be assigned
                ' independently.
                ProductType = ProductType.List(Value).ToCodeObject()
            End Set
        End Property


        Public Overridable Property ProductSubtype As ICode Implements IUserDefinedOpportunity.ProductSubtype
            Get
                Return Getter("ProductSubtype")
            End Get
            Set(ByVal Value As ICode)
                Setter("ProductSubtype", Value)
            End Set
        End Property


        Public Overridable Property ProductSubtypeString As String Implements IUserDefinedOpportunity.ProductSubtypeString
            Get
                Dim _result As ICode
                _result = Getter("ProductSubtype")
                ' Same null-to-empty rule, applied to the "ProductSubtype" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' The string is resolved through the current ProductSubtype's List, not through
                ' ProductType. No link between type and subtype is enforced here.
                ProductSubtype = ProductSubtype.List(Value).ToCodeObject()
            End Set
        End Property


        Public Overridable Property SubmissionSource As ICode Implements IUserDefinedOpportunity.SubmissionSource
            Get
                Return Getter("SubmissionSource")
            End Get
            Set(ByVal Value As ICode)
                Setter("SubmissionSource", Value)
            End Set
        End Property


        Public Overridable Property SubmissionSourceString As String Implements IUserDefinedOpportunity.SubmissionSourceString
            Get
                Dim _result As ICode
                _result = Getter("SubmissionSource")
                ' Same null-to-empty rule, applied to the "SubmissionSource" key.
                If _result Is Nothing Then Return String.Empty Else Return _result.Code
            End Get
            Set(ByVal Value As String)
                ' SubmissionSource must already hold a code object for its List to resolve the
                ' string.
                SubmissionSource = SubmissionSource.List(Value).ToCodeObject()
            End Set
        End Property

        ''' <summary>
        ''' The child collections have no setter. Callers can work with the collection that Getter
        ''' returns, but cannot replace it through this object.
        ''' </summary>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppDeliverables As IUserDefinedOppDeliverables
            Get
                ' The collection comes from Getter under a key matching the property name. It is
                ' never written from this class.
                Return Getter("UserDefinedOppDeliverables")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppNotes As IUserDefinedOppNotes
            Get
                Return Getter("UserDefinedOppNotes")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppObjectivees As IUserDefinedOppObjectivees
            Get
                ' The property name and key are both "UserDefinedOppObjectivees", and they must
                ' stay identical for the lookup to reach the stored collection.
                Return Getter("UserDefinedOppObjectivees")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppRelationships As IUserDefinedOppRelationships
            Get
                Return Getter("UserDefinedOppRelationships")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppTeams As IUserDefinedOppTeams
            Get
                Return Getter("UserDefinedOppTeams")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOpportunityContacts As IUserDefinedOpportunityContacts
            Get
                ' The key is "UserDefinedOpportunityContacts", spelled out in full, unlike the
                ' "Opp" prefix used by the other collection keys.
                Return Getter("UserDefinedOpportunityContacts")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppActivityViewList As IUserDefinedOppActivityViewList
            Get
                ' The view-list properties follow the same read-only pattern and return an
                ' IUserDefinedOppActivityViewList rather than an editable collection type.
                Return Getter("UserDefinedOppActivityViewList")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppAttachmentViewList As IUserDefinedOppAttachmentViewList
            Get
                Return Getter("UserDefinedOppAttachmentViewList")
            End Get
        End Property

        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOppTaskViewList As IUserDefinedOppTaskViewList
            Get
                ' This is the last child view list. Like the others, it is read only through
                ' Getter and carries Bindable(True), so it can be bound directly.
                Return Getter("UserDefinedOppTaskViewList")
            End Get
        End Property


    End Class

End Namespace
