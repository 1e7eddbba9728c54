Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core


Namespace UserDefinedInfo
    ''' <summary>
    ''' Business object for one row linking a customer to an opportunity. Every property stores its
    ''' value through the base Getter and Setter, keyed by the property name as a string, so
    ''' renaming a property alone leaves the key unchanged.
    ''' </summary>
    <Serializable()> _
Public Class UserDefinedOppRelationship
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedOppRelationship
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' Wraps an existing DataRow inside the given collection.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <summary>
        ''' Builds the object against a schema and not a containing collection.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <summary>
        ''' Deserialization constructor. It hands the stored state to the base class and must stay
        ''' for the object to be rebuilt after serialization.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    
        ''' <summary>
        ''' Member Customer Id
        ''' <br/><b>Code:</b> <i>MASTER_CUSTOMER_ID</i>
        ''' <br/><b>Decode:</b> <i>NAME</i>
        ''' <br/><b>Column_Name:</b> <i>MASTER_CUSTOMER_ID</i>
        ''' <br/><b>Property_Name:</b> <i>MasterCustomerId</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_SLV_REL</i>
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedOppRelationship.MasterCustomerId
            Get
                ' Under Option Strict On, the Object returned by Getter needs an explicit CType to
                ' the property type. The key string must match the name used in the matching
                ' Setter call.
                Return CType(Getter("MasterCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Subcustomer Id
        ''' <br/><b>Code:</b> <i>SUBCUSTOMER_ID</i>
        ''' <br/><b>Decode:</b> <i>SUBCUSTOMER_ID</i>
        ''' <br/><b>Column_Name:</b> <i>SUBCUSTOMER_ID</i>
        ''' <br/><b>Property_Name:</b> <i>SubcustomerId</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_SLV_REL</i>
        ''' </summary>
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedOppRelationship.SubcustomerId
            Get
                ' If Getter returns Nothing, CType gives 0 here, so an unset subcustomer reads the
                ' same as subcustomer 0.
                Return CType(Getter("SubcustomerId"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Opportunity
        ''' <br/><b>Code:</b> <i>OPPORTUNITY_ID</i>
        ''' <br/><b>Decode:</b> <i>OPPORTUNITY_NAME</i>
        ''' <br/><b>Column_Name:</b> <i>OPPORTUNITY_ID</i>
        ''' <br/><b>Property_Name:</b> <i>OpportunityId</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property OpportunityId() As Long Implements IUserDefinedOppRelationship.OpportunityId
            Get
                ' If Getter returns Nothing, CType gives 0, so an unset opportunity reads as 0.
                Return CType(Getter("OpportunityId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("OpportunityId", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Relationship Id
        ''' <br/><b>Code:</b> <i>REL_ID</i>
        ''' <br/><b>Decode:</b> <i>REL_ID</i>
        ''' <br/><b>Column_Name:</b> <i>REL_ID</i>
        ''' <br/><b>Property_Name:</b> <i>RelId</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelId() As Long Implements IUserDefinedOppRelationship.RelId
            Get
                ' If Getter returns Nothing, this reads as 0.
                Return CType(Getter("RelId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("RelId", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Relationship Type
        ''' <br/><b>Code:</b> <i>REL_TYPE</i>
        ''' <br/><b>Decode:</b> <i>NAME</i>
        ''' <br/><b>Column_Name:</b> <i>REL_TYPE</i>
        ''' <br/><b>Property_Name:</b> <i>RelType</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelType() As ICode Implements IUserDefinedOppRelationship.RelType
            Get
                Return CType(Getter("RelType"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("RelType", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Relationship Type
        ''' <br/><b>Code:</b> <i>REL_TYPE</i>
        ''' <br/><b>Decode:</b> <i>NAME</i>
        ''' <br/><b>Column_Name:</b> <i>REL_TYPE</i>
        ''' <br/><b>Property_Name:</b> <i>RelType</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelTypeString() As String Implements IUserDefinedOppRelationship.RelTypeString
            Get
                ' This reads the same "RelType" value as the RelType property, so the two views of
                ' the column can never disagree.
                Dim Code As ICode = CType(Getter("RelType"), ICode)
                ' Callers get an empty string, never Nothing, when no relationship type is set.
                ' This lets the result be compared or concatenated without a null check.
                If Code Is Nothing Then Return String.Empty
                Return Code.Code
            End Get
            Set(ByVal Value As String)
                ' Converts the string through the current RelType object's List, so RelType must
                ' already hold a code object before this is set. If it is Nothing, the call throws
                ' NullReferenceException.
                RelType = RelType.List(Value).ToCodeObject
            End Set
        End Property
    
        ''' <summary>
        ''' Member Customer Id
        ''' <br/><b>Code:</b> <i>REL_MCID</i>
        ''' <br/><b>Decode:</b> <i>REL_MCID</i>
        ''' <br/><b>Column_Name:</b> <i>REL_MCID</i>
        ''' <br/><b>Property_Name:</b> <i>RelMcid</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelMcid() As String Implements IUserDefinedOppRelationship.RelMcid
            Get
                Return CType(Getter("RelMcid"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RelMcid", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Subcustomer Id
        ''' <br/><b>Code:</b> <i>REL_SCID</i>
        ''' <br/><b>Decode:</b> <i>REL_SCID</i>
        ''' <br/><b>Column_Name:</b> <i>REL_SCID</i>
        ''' <br/><b>Property_Name:</b> <i>RelScid</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelScid() As Integer Implements IUserDefinedOppRelationship.RelScid
            Get
                ' If Getter returns Nothing, CType gives 0, so an unset related subcustomer reads
                ' as 0.
                Return CType(Getter("RelScid"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("RelScid", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Relationship Name
        ''' <br/><b>Code:</b> <i>REL_NAME</i>
        ''' <br/><b>Decode:</b> <i>REL_NAME</i>
        ''' <br/><b>Column_Name:</b> <i>REL_NAME</i>
        ''' <br/><b>Property_Name:</b> <i>RelName</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property RelName() As String Implements IUserDefinedOppRelationship.RelName
            Get
                Return CType(Getter("RelName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RelName", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Added By
        ''' <br/><b>Code:</b> <i>ADDED_BY</i>
        ''' <br/><b>Decode:</b> <i>ADDED_BY</i>
        ''' <br/><b>Column_Name:</b> <i>ADDED_BY</i>
        ''' <br/><b>Property_Name:</b> <i>AddedBy</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedOppRelationship.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Added On
        ''' <br/><b>Code:</b> <i>ADDED_ON</i>
        ''' <br/><b>Decode:</b> <i>ADDED_ON</i>
        ''' <br/><b>Column_Name:</b> <i>ADDED_ON</i>
        ''' <br/><b>Property_Name:</b> <i>AddedOn</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property AddedOn() As DateTime Implements IUserDefinedOppRelationship.AddedOn
            Get
                ' If Getter returns Nothing, CType gives DateTime.MinValue, not an error.
                Return CType(Getter("AddedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Changed By
        ''' <br/><b>Code:</b> <i>CHANGED_BY</i>
        ''' <br/><b>Decode:</b> <i>CHANGED_BY</i>
        ''' <br/><b>Column_Name:</b> <i>CHANGED_BY</i>
        ''' <br/><b>Property_Name:</b> <i>ChangedBy</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property ChangedBy() As String Implements IUserDefinedOppRelationship.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Changed On
        ''' <br/><b>Code:</b> <i>CHANGED_ON</i>
        ''' <br/><b>Decode:</b> <i>CHANGED_ON</i>
        ''' <br/><b>Column_Name:</b> <i>CHANGED_ON</i>
        ''' <br/><b>Property_Name:</b> <i>ChangedOn</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedOppRelationship.ChangedOn
            Get
                ' If Getter returns Nothing, this reads as DateTime.MinValue.
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Concurrency ID
        ''' <br/><b>Code:</b> <i>CONCURRENCY_ID</i>
        ''' <br/><b>Decode:</b> <i>CONCURRENCY_ID</i>
        ''' <br/><b>Column_Name:</b> <i>CONCURRENCY_ID</i>
        ''' <br/><b>Property_Name:</b> <i>ConcurrencyId</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOppRelationship.ConcurrencyId
            Get
                ' Stored and read through the same keyed Getter and Setter as the other fields. If
                ' Getter returns Nothing, this reads as 0.
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Strengths
        ''' <br/><b>Code:</b> <i>STRENGTHS</i>
        ''' <br/><b>Decode:</b> <i>STRENGTHS</i>
        ''' <br/><b>Column_Name:</b> <i>STRENGTHS</i>
        ''' <br/><b>Property_Name:</b> <i>Strengths</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property Strengths() As String Implements IUserDefinedOppRelationship.Strengths
            Get
                Return CType(Getter("Strengths"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Strengths", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Weaknesses
        ''' <br/><b>Code:</b> <i>WEAKNESSES</i>
        ''' <br/><b>Decode:</b> <i>WEAKNESSES</i>
        ''' <br/><b>Column_Name:</b> <i>WEAKNESSES</i>
        ''' <br/><b>Property_Name:</b> <i>Weaknesses</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property Weaknesses() As String Implements IUserDefinedOppRelationship.Weaknesses
            Get
                Return CType(Getter("Weaknesses"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Weaknesses", Value)
            End Set
        End Property
    
        ''' <summary>
        ''' Comments
        ''' <br/><b>Code:</b> <i>COMMENTS</i>
        ''' <br/><b>Decode:</b> <i>COMMENTS</i>
        ''' <br/><b>Column_Name:</b> <i>COMMENTS</i>
        ''' <br/><b>Property_Name:</b> <i>Comments</i>
        ''' <br/><b>Base_Table:</b> <i>USR_CUS_OPP_REL</i>
        ''' </summary>
        Public Overridable Property Comments() As String Implements IUserDefinedOppRelationship.Comments
            Get
                Return CType(Getter("Comments"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Comments", Value)
            End Set
        End Property
    
     End Class
End Namespace
