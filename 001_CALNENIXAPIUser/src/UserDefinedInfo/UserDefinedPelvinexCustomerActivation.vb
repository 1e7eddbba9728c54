' Holds one customer activation record as a business object. Each property reads and writes its
' value through the base class's Getter and Setter, keyed by a string equal to the property's
' name. CType then converts the stored object to the declared type. The constructors only pass
' their arguments on to BusinessObject: a blank object, one attached to a collection with or
' without a DataRow, one built from a schema, and one rebuilt by deserialization.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedPelvinexCustomerActivation
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedPelvinexCustomerActivation
    
    #Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Passes Nothing as the row, so the object joins the container without any DataRow behind it.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Gives the base class both the owning collection and the DataRow whose columns back the
    ''' properties below.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub
    
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor with the signature the .NET runtime calls for a serializable
    ''' type; the saved state goes to the base class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    #End Region

    #Region " Business Methods "
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPelvinexCustomerActivation.MasterCustomerId
        Get
            ' The string key, not the property name, selects the stored value, and the getter and
            ' setter must use the same key.
            Return CType(Getter("MasterCustomerId"),String)
        End Get
        Set
            Setter("MasterCustomerId", Value)
        End Set
    End Property
           
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedPelvinexCustomerActivation.SubcustomerId
        Get
            ' If Getter returns Nothing, CType yields 0, so an unset value reads the same as
            ' sub-customer 0.
            Return CType(Getter("SubcustomerId"),Integer)
        End Get
        Set
            Setter("SubcustomerId", Value)
        End Set
    End Property
           
    Public Overridable Property InactiveStartDate() As System.DateTime Implements IUserDefinedPelvinexCustomerActivation.InactiveStartDate
        Get
            ' If Getter returns Nothing, CType yields DateTime.MinValue, so an unset date reads as
            ' that value rather than failing.
            Return CType(Getter("InactiveStartDate"),System.DateTime)
        End Get
        Set
            Setter("InactiveStartDate", Value)
        End Set
    End Property
           
    Public Overridable Property InactiveEndDate() As System.DateTime Implements IUserDefinedPelvinexCustomerActivation.InactiveEndDate
        Get
            Return CType(Getter("InactiveEndDate"),System.DateTime)
        End Get
        Set
            Setter("InactiveEndDate", Value)
        End Set
    End Property
           
    Public Overridable Property Notes() As String Implements IUserDefinedPelvinexCustomerActivation.Notes
        Get
            Return CType(Getter("Notes"),String)
        End Get
        Set
            Setter("Notes", Value)
        End Set
    End Property
           
    Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexCustomerActivation.AddedBy
        Get
            Return CType(Getter("AddedBy"),String)
        End Get
        Set
            Setter("AddedBy", Value)
        End Set
    End Property
           
    Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedPelvinexCustomerActivation.AddedOn
        Get
            Return CType(Getter("AddedOn"),System.DateTime)
        End Get
        Set
            Setter("AddedOn", Value)
        End Set
    End Property
           
    Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexCustomerActivation.ChangedBy
        Get
            Return CType(Getter("ChangedBy"),String)
        End Get
        Set
            Setter("ChangedBy", Value)
        End Set
    End Property
           
    Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedPelvinexCustomerActivation.ChangedOn
        Get
            Return CType(Getter("ChangedOn"),System.DateTime)
        End Get
        Set
            Setter("ChangedOn", Value)
        End Set
    End Property
           
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexCustomerActivation.ConcurrencyId
        Get
            ' Stored as Long; an unset value reads as 0 through CType.
            Return CType(Getter("ConcurrencyId"),Long)
        End Get
        Set
            Setter("ConcurrencyId", Value)
        End Set
    End Property
           
    #End Region
    
End Class
End Namespace
