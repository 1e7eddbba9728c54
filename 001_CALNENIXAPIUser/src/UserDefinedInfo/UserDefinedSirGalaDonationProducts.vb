' Represents one gala donation product record whose eight properties keep no fields of their own:
' each getter and setter hands a name to the base BusinessObject's Getter and Setter, which look
' the value up by that name. Those names match the schema that the collection class builds in
' InitializeSchema, which maps them to table columns. A record can be built on its own, for a
' container, from a DataRow, from a schema, or through the collection's CreateNew.
Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedSirGalaDonationProducts
    Inherits CALNENIX.API.Core.BusinessObject
    Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts

#Region " Initialization & Schema "

	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
		' Passing Nothing as the row attaches the item to the container without loading data from
		' an existing DataRow.
		MyBase.New(Container, Nothing)
	End Sub

	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
		MyBase.New(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
		MyBase.New(Schema)
	End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "IUserDefinedSirGalaDonationProducts Implementation"

    ''' <summary>
    ''' The string passed to Getter and Setter must equal the schema property Name "Subsystem"; a
    ''' mismatch here is not caught at compile time.
    ''' </summary>
    Public Overridable Property Subsystem() As System.String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.Subsystem
        Get
            Return CType(Me.Getter("Subsystem"), System.String)
        End Get
        Set(ByVal Value As System.String)
            Me.Setter("Subsystem", Value)
        End Set
    End Property

    Public Overridable Property ParentProduct() As System.String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.ParentProduct
        Get
            Return CType(Me.Getter("ParentProduct"), System.String)
        End Get
        Set(ByVal Value As System.String)
            Me.Setter("ParentProduct", Value)
        End Set
    End Property

    Public Overridable Property ProductCode() As System.String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.ProductCode
        Get
            Return CType(Me.Getter("ProductCode"), System.String)
        End Get
        Set(ByVal Value As System.String)
            Me.Setter("ProductCode", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As System.String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.AddedBy
        Get
            Return CType(Me.Getter("AddedBy"), System.String)
        End Get
        Set(ByVal Value As System.String)
            Me.Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As System.DateTime Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.AddedOn
        Get
            ' If Getter returns Nothing, CType yields DateTime's default value, so an unset
            ' AddedOn reads as that default instead of failing.
            Return CType(Me.Getter("AddedOn"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            Me.Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As System.String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.ChangedBy
        Get
            Return CType(Me.Getter("ChangedBy"), System.String)
        End Get
        Set(ByVal Value As System.String)
            Me.Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As System.DateTime Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.ChangedOn
        Get
            ' ChangedOn has no schema default, so if Getter returns Nothing the same conversion
            ' applies and an unset value cannot be told apart from DateTime's default.
            Return CType(Me.Getter("ChangedOn"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            Me.Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As System.Int64 Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSirGalaDonationProducts.ConcurrencyId
        Get
            ' ConcurrencyId is read back as Int64, matching the LongValuePropertyInfo and its
            ' range of 0 to 999999999999 declared in the schema.
            Return CType(Me.Getter("ConcurrencyId"), System.Int64)
        End Get
        Set(ByVal Value As System.Int64)
            Me.Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class

End Namespace
