' Holds one plan-location record as a business object that keeps no fields of its own. Every
' property reads through Getter and writes through Setter, using a key string equal to the
' property name, so storage and typing are handled by CALNENIX.API.Core.BusinessObject. The five
' constructors only forward to the base. They differ in how the object starts: standalone, owned
' by a collection, backed by an existing DataRow, built from a schema, or rebuilt during
' deserialization.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

#Region "UserDefinedPelvinexPlanLocation Class"

    ''' <summary>
    ''' The attribute has to be stated here because SerializableAttribute is not inherited from the
    ''' base class. The SerializationInfo constructor below is the matching entry point that
    ''' rebuilds an instance of this derived type.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexPlanLocation
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedPelvinexPlanLocation


#Region "UserDefinedPelvinexPlanLocation Constructors"

        ''' <summary>
        ''' Creates an object with no container and no row, and leaves its starting state entirely
        ''' to the base constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Ties the object to an owning collection but passes Nothing as the row. This is the same
        ''' as calling the two-argument constructor with Row = Nothing, so the object starts without
        ''' data from a DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub


        ''' <summary>
        ''' Use this form when the values already exist in a DataRow. The container and row are
        ''' handed to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub


        ''' <summary>
        ''' Builds the object from a schema alone, without an owning container.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub


        ''' <summary>
        ''' Deserialization constructor. The runtime calls it with the saved SerializationInfo, and
        ''' all of the restoring is done by the base.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region
#Region "UserDefinedPelvinexPlanLocation IUserDefinedPelvinexPlanLocation Implementation"
        ''' <summary>
        ''' Every property in this class follows this pattern. The literal passed to Getter and
        ''' Setter is the only link to the stored value, so renaming a property must change both
        ''' literals, or the property detaches from its data. Overridable lets a subclass wrap a
        ''' value, and the Implements clause is what callers holding
        ''' IUserDefinedPelvinexPlanLocation reach.
        ''' </summary>
        Overridable  Property MasterCustomerId() As string Implements IUserDefinedPelvinexPlanLocation.MasterCustomerId
            Get
                Return Getter("MasterCustomerId")
            End Get
            Set(ByVal Value As string)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed, unlike the String MasterCustomerId above. Whatever Getter hands back for
        ''' this key is returned as an Integer. The same applies to ContactSubcustomer,
        ''' LocSubcustomerId and AccessLocId, the other Integer-typed properties.
        ''' </summary>
        Overridable  Property SubcustomerId() As integer Implements IUserDefinedPelvinexPlanLocation.SubcustomerId
            Get
                Return Getter("SubcustomerId")
            End Get
            Set(ByVal Value As integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' PlanId is one of five Long-typed properties, alongside LocationId, LocationAddressId,
        ''' ContactAddressId and ConcurrencyId. Values read back under these keys are returned as
        ''' Long.
        ''' </summary>
        Overridable  Property PlanId() As long Implements IUserDefinedPelvinexPlanLocation.PlanId
            Get
                Return Getter("PlanId")
            End Get
            Set(ByVal Value As long)
                Setter("PlanId", Value)
            End Set
        End Property

        Overridable  Property LocationId() As long Implements IUserDefinedPelvinexPlanLocation.LocationId
            Get
                Return Getter("LocationId")
            End Get
            Set(ByVal Value As long)
                Setter("LocationId", Value)
            End Set
        End Property

        Overridable  Property LocationName() As string Implements IUserDefinedPelvinexPlanLocation.LocationName
            Get
                Return Getter("LocationName")
            End Get
            Set(ByVal Value As string)
                Setter("LocationName", Value)
            End Set
        End Property

        Overridable  Property LocationAddressId() As long Implements IUserDefinedPelvinexPlanLocation.LocationAddressId
            Get
                Return Getter("LocationAddressId")
            End Get
            Set(ByVal Value As long)
                Setter("LocationAddressId", Value)
            End Set
        End Property

        Overridable  Property StaffSpecialist() As string Implements IUserDefinedPelvinexPlanLocation.StaffSpecialist
            Get
                Return Getter("StaffSpecialist")
            End Get
            Set(ByVal Value As string)
                Setter("StaffSpecialist", Value)
            End Set
        End Property

        ''' <summary>
        ''' With ContactSubcustomer below, this forms a second String/Integer customer pair, typed
        ''' the same way as MasterCustomerId and SubcustomerId. Nothing in this class copies values
        ''' between the two pairs.
        ''' </summary>
        Overridable  Property ContactMasterCustomer() As string Implements IUserDefinedPelvinexPlanLocation.ContactMasterCustomer
            Get
                Return Getter("ContactMasterCustomer")
            End Get
            Set(ByVal Value As string)
                Setter("ContactMasterCustomer", Value)
            End Set
        End Property

        Overridable  Property ContactSubcustomer() As integer Implements IUserDefinedPelvinexPlanLocation.ContactSubcustomer
            Get
                Return Getter("ContactSubcustomer")
            End Get
            Set(ByVal Value As integer)
                Setter("ContactSubcustomer", Value)
            End Set
        End Property

        Overridable  Property ContactAddressId() As long Implements IUserDefinedPelvinexPlanLocation.ContactAddressId
            Get
                Return Getter("ContactAddressId")
            End Get
            Set(ByVal Value As long)
                Setter("ContactAddressId", Value)
            End Set
        End Property

        Overridable  Property ContactPhone() As string Implements IUserDefinedPelvinexPlanLocation.ContactPhone
            Get
                Return Getter("ContactPhone")
            End Get
            Set(ByVal Value As string)
                Setter("ContactPhone", Value)
            End Set
        End Property

        Overridable  Property ContactEmail() As string Implements IUserDefinedPelvinexPlanLocation.ContactEmail
            Get
                Return Getter("ContactEmail")
            End Get
            Set(ByVal Value As string)
                Setter("ContactEmail", Value)
            End Set
        End Property

        Overridable  Property AddedBy() As string Implements IUserDefinedPelvinexPlanLocation.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As string)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' AddedOn and ChangedOn are the only Date-typed properties here. Neither is set
        ''' automatically by this class.
        ''' </summary>
        Overridable  Property AddedOn() As date Implements IUserDefinedPelvinexPlanLocation.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Overridable  Property ChangedBy() As string Implements IUserDefinedPelvinexPlanLocation.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As string)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Overridable  Property ChangedOn() As date Implements IUserDefinedPelvinexPlanLocation.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' ConcurrencyId is read and written like any other value. Nothing in this class increments
        ''' or checks it.
        ''' </summary>
        Overridable  Property ConcurrencyId() As long Implements IUserDefinedPelvinexPlanLocation.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' ContactName, StaffName and the two formatted-address properties are plain String slots.
        ''' This class does not compose them from the contact or location id fields.
        ''' </summary>
        Overridable  Property ContactName() As string Implements IUserDefinedPelvinexPlanLocation.ContactName
            Get
                Return Getter("ContactName")
            End Get
            Set(ByVal Value As string)
                Setter("ContactName", Value)
            End Set
        End Property

        Overridable  Property StaffName() As string Implements IUserDefinedPelvinexPlanLocation.StaffName
            Get
                Return Getter("StaffName")
            End Get
            Set(ByVal Value As string)
                Setter("StaffName", Value)
            End Set
        End Property

        Overridable  Property ContactFormattedAddress() As string Implements IUserDefinedPelvinexPlanLocation.ContactFormattedAddress
            Get
                Return Getter("ContactFormattedAddress")
            End Get
            Set(ByVal Value As string)
                Setter("ContactFormattedAddress", Value)
            End Set
        End Property

        Overridable  Property LocationFormattedAddress() As string Implements IUserDefinedPelvinexPlanLocation.LocationFormattedAddress
            Get
                Return Getter("LocationFormattedAddress")
            End Get
            Set(ByVal Value As string)
                Setter("LocationFormattedAddress", Value)
            End Set
        End Property

        ''' <summary>
        ''' LocMasterCustomerId and LocSubcustomerId are a third String/Integer customer pair,
        ''' separate from the main pair and the Contact pair. Each pair is stored independently.
        ''' </summary>
        Overridable  Property LocMasterCustomerId() As string Implements IUserDefinedPelvinexPlanLocation.LocMasterCustomerId
            Get
                Return Getter("LocMasterCustomerId")
            End Get
            Set(ByVal Value As string)
                Setter("LocMasterCustomerId", Value)
            End Set
        End Property

        Overridable  Property LocSubcustomerId() As integer Implements IUserDefinedPelvinexPlanLocation.LocSubcustomerId
            Get
                Return Getter("LocSubcustomerId")
            End Get
            Set(ByVal Value As integer)
                Setter("LocSubcustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Last member of the interface implementation. Any member added to
        ''' IUserDefinedPelvinexPlanLocation needs a matching property here that follows the same
        ''' Getter/Setter key pattern.
        ''' </summary>
        Overridable  Property AccessLocId() As integer Implements IUserDefinedPelvinexPlanLocation.AccessLocId
            Get
                Return Getter("AccessLocId")
            End Get
            Set(ByVal Value As integer)
                Setter("AccessLocId", Value)
            End Set
        End Property

#End Region
    End Class

#End Region

End Namespace
