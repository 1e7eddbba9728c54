' Wraps one row of the customer plan view as a read-only business object. Each property fetches
' its value by name through the base class Getter and converts it with CType to the declared type,
' and none has a setter. The names passed to Getter are the property names that the companion
' collection registers in InitializeSchema, where each is also mapped to its database column, so a
' rename must be made in both places. Instances are built either empty or around a DataRow, and
' they can be rebuilt from serialized data.
Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewPelvinexCustomerplaninfo
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates an item that belongs to a collection but is not yet bound to a row; the typed
    ''' Nothing selects the base constructor that takes a DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container, CType(Nothing, DataRow))
    End Sub
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' This is the deserialization constructor: the serializer calls it when it restores an item,
    ''' and it hands the stored state to the base class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' This is one of the three values the collection's Fill filters on, together with
    ''' CustomerSubcustomerId and PlanId.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.CustomerMasterCustomerId
        Get
            Return CType(Getter("CustomerMasterCustomerId"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property CustomerSubcustomerId() As Int32 Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.CustomerSubcustomerId
        Get
            ' CType converts the fetched value to Int32; the schema declares this column required,
            ' with a range of 0 to 999.
            Return CType(Getter("CustomerSubcustomerId"), Int32)
        End Get
    End Property

	Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.CustomerName
        Get
            Return CType(Getter("CustomerName"), String)
        End Get
    End Property

    Public Overridable ReadOnly Property PlanId() As Int64 Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PlanId
        Get
            ' The type is Int64 because the schema allows plan ids up to 999999999999, a
            ' twelve-digit value well beyond the Int32 maximum of 2147483647.
            Return CType(Getter("PlanId"), Int64)
        End Get
    End Property

    Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.ContactMasterCustomerId
        Get
            Return CType(Getter("ContactMasterCustomerId"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.ContactName
        Get
            Return CType(Getter("ContactName"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.ContactFormattedAddress
        Get
            Return CType(Getter("ContactFormattedAddress"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.TotalPrice
        Get
            ' Decimal keeps prices exact; the schema bounds them at plus or minus
            ' 999999999999999999.
            Return CType(Getter("TotalPrice"), Decimal)
        End Get
    End Property

	Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.StaffName
        Get
            Return CType(Getter("StaffName"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PlanMonth() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PlanMonth
        Get
            Return CType(Getter("PlanMonth"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PlanYear() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PlanYear
        Get
            Return CType(Getter("PlanYear"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PlanDescription() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PlanDescription
        Get
            Return CType(Getter("PlanDescription"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PlanType() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PlanType
        Get
            Return CType(Getter("PlanType"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PercentComplete() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PercentComplete
        Get
            Return CType(Getter("PercentComplete"), String)
        End Get
    End Property

	Public Overridable ReadOnly Property PelvinexFirstYear() As String Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.PelvinexFirstYear
        Get
            Return CType(Getter("PelvinexFirstYear"), String)
        End Get
    End Property

    Public Overridable ReadOnly Property NoEmails() As Boolean Implements IUserDefinedObnoraViewPelvinexCustomerplaninfo.NoEmails
        Get
            ' The value is read as a Boolean, and the schema gives it a default of False.
            Return CType(Getter("NoEmails"), Boolean)
        End Get
    End Property

End Class
End Namespace
