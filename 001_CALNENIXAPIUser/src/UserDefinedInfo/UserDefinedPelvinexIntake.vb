' Holds one intake component record as a business object, using the same Getter and Setter pattern
' as the other user-defined records. ComponentType is kept as an ICode object, and
' ComponentTypeString gives a plain-string view of it. Records are created by
' UserDefinedPelvinexIntakes, whose schema maps each Getter key here to a column of
' USR_PELVINEX_INTAKE. That schema makes MasterCustomerId, SubcustomerId, PlanId and ComponentType
' the four key parts.
Imports System.Collections.Generic
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedPelvinexIntake
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedPelvinexIntake
    
    #Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub
    
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Attaches the record to its collection and to the DataRow that supplies its column values.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub
    
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor with the signature the .NET runtime calls for a serializable
    ''' type.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    #End Region

    #Region " Business Methods "
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPelvinexIntake.MasterCustomerId
        Get
            ' The key "MasterCustomerId" matches the Name of the schema entry that maps to
            ' MASTER_CUSTOMER_ID, with a maximum length of 12.
            Return CType(Getter("MasterCustomerId"),String)
        End Get
        Set
            Setter("MasterCustomerId", Value)
        End Set
    End Property
           
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedPelvinexIntake.SubcustomerId
        Get
            ' The schema limits this to 0 through 999 with default 0, and an unset value also
            ' reads as 0 through CType.
            Return CType(Getter("SubcustomerId"),Integer)
        End Get
        Set
            Setter("SubcustomerId", Value)
        End Set
    End Property
           
    Public Overridable Property PlanId() As Long Implements IUserDefinedPelvinexIntake.PlanId
        Get
            ' Long, because the schema allows values up to 999999999999, beyond the Integer range.
            Return CType(Getter("PlanId"),Long)
        End Get
        Set
            Setter("PlanId", Value)
        End Set
    End Property
           
    Public Overridable Property ComponentType() As CALNENIX.API.Core.ICode Implements IUserDefinedPelvinexIntake.ComponentType
        Get
            ' Returns the whole code object stored under the "ComponentType" key, which the schema
            ' backs with the COMPONENT_TYPE column.
            Return CType(Getter("ComponentType"),CALNENIX.API.Core.ICode)
        End Get
        Set
            Setter("ComponentType", Value)
        End Set
    End Property
    
    Public Overridable Property ComponentTypeString() As String Implements IUserDefinedPelvinexIntake.ComponentTypeString
        Get
            ' Reads the stored object directly under the key instead of through the overridable
            ' ComponentType property.
            Dim code As CALNENIX.API.Core.ICode = CType(Getter("ComponentType"), CALNENIX.API.Core.ICode)
            ' With no code set, returns String.Empty, so the following code.Code is reached only
            ' when a code object exists.
            If code Is Nothing Then Return String.Empty
            Return code.Code
        End Get
        Set 
            ' Looks Value up through the List of the current ComponentType code and stores the
            ' resulting code object through the ComponentType property, so it ends in
            ' Setter("ComponentType").
            ComponentType = ComponentType.List(Value).ToCodeObject
        End Set
    End Property
           
    Public Overridable Property DateReceived() As System.DateTime Implements IUserDefinedPelvinexIntake.DateReceived
        Get
            ' Optional in the schema, so an unset value reads as DateTime.MinValue.
            Return CType(Getter("DateReceived"),System.DateTime)
        End Get
        Set
            Setter("DateReceived", Value)
        End Set
    End Property
           
    Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexIntake.AddedBy
        Get
            Return CType(Getter("AddedBy"),String)
        End Get
        Set
            Setter("AddedBy", Value)
        End Set
    End Property
           
    Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedPelvinexIntake.AddedOn
        Get
            ' Set to Date.Now by the collection's CreateNew when the record is created.
            Return CType(Getter("AddedOn"),System.DateTime)
        End Get
        Set
            Setter("AddedOn", Value)
        End Set
    End Property
           
    Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexIntake.ChangedBy
        Get
            Return CType(Getter("ChangedBy"),String)
        End Get
        Set
            Setter("ChangedBy", Value)
        End Set
    End Property
           
    Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedPelvinexIntake.ChangedOn
        Get
            Return CType(Getter("ChangedOn"),System.DateTime)
        End Get
        Set
            Setter("ChangedOn", Value)
        End Set
    End Property
           
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexIntake.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"),Long)
        End Get
        Set
            Setter("ConcurrencyId", Value)
        End Set
    End Property
           
    #End Region
    
End Class
End Namespace
