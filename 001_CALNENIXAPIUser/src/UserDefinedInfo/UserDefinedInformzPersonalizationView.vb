' Read-only view of one customer's personalization data. Each property fetches its value from the
' base BusinessObject through Getter, keyed by a literal field name, and converts it with CType to
' the declared type. No property has a setter, so this class exposes whatever the base holds
' without offering a way to change it. The constructors only forward their arguments to
' BusinessObject.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    <Serializable()> Public Class UserDefinedInformzPersonalizationView
        Inherits BusinessObject
        Implements IUserDefinedInformzPersonalizationView

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' Container-only form; the base gets Nothing for the data row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)

        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)

        End Sub

#End Region

#Region "Serialization Constructors"

        ''' <summary>
        ''' Serialization constructor required by the Serializable attribute; info and context are
        ''' handed to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)

        End Sub

#End Region

        ''' <summary>
        ''' The literal key is what reaches Getter, so renaming the property alone does not change
        ''' which value is read.
        ''' </summary>
        Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedInformzPersonalizationView.MasterCustomerId
            Get
                Return CType(Getter("MasterCustomerId"), String)
            End Get
        End Property

        ''' <summary>
        ''' Integer conversion through CType: a Nothing from Getter becomes 0, a numeric string such
        ''' as "12" becomes 12, and a non-numeric value throws InvalidCastException.
        ''' </summary>
        Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedInformzPersonalizationView.SubcustomerId
            Get
                Return CType(Getter("SubcustomerId"), Integer)
            End Get
        End Property

        ''' <summary>
        ''' String properties pass a Nothing value through as Nothing rather than an empty string,
        ''' so callers comparing text need to allow for Nothing.
        ''' </summary>
        Public Overridable ReadOnly Property LabelName() As String Implements IUserDefinedInformzPersonalizationView.LabelName
            Get
                Return CType(Getter("LabelName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PrimaryJobTitle() As String Implements IUserDefinedInformzPersonalizationView.PrimaryJobTitle
            Get
                Return CType(Getter("PrimaryJobTitle"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property JobFunctionCode() As String Implements IUserDefinedInformzPersonalizationView.JobFunctionCode
            Get
                Return CType(Getter("JobFunctionCode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Nickname() As String Implements IUserDefinedInformzPersonalizationView.Nickname
            Get
                Return CType(Getter("Nickname"), String)
            End Get
        End Property

        ''' <summary>
        ''' Both salutations are read as stored; nothing here composes them from name fields.
        ''' </summary>
        Public Overridable ReadOnly Property InformalSalutation() As String Implements IUserDefinedInformzPersonalizationView.InformalSalutation
            Get
                Return CType(Getter("InformalSalutation"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property FormalSalutation() As String Implements IUserDefinedInformzPersonalizationView.FormalSalutation
            Get
                Return CType(Getter("FormalSalutation"), String)
            End Get
        End Property

        ''' <summary>
        ''' The company id and name are read as independent values; no link to MasterCustomerId is
        ''' made in this class.
        ''' </summary>
        Public Overridable ReadOnly Property CompanyMasterCustomerId() As String Implements IUserDefinedInformzPersonalizationView.CompanyMasterCustomerId
            Get
                Return CType(Getter("CompanyMasterCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Company() As String Implements IUserDefinedInformzPersonalizationView.Company
            Get
                Return CType(Getter("Company"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CustomerClassCode() As String Implements IUserDefinedInformzPersonalizationView.CustomerClassCode
            Get
                Return CType(Getter("CustomerClassCode"), String)
            End Get
        End Property

        ''' <summary>
        ''' The four address lines are separate fields with no joining, trimming or ordering applied
        ''' here.
        ''' </summary>
        Public Overridable ReadOnly Property Address1() As String Implements IUserDefinedInformzPersonalizationView.Address1
            Get
                Return CType(Getter("Address1"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Address2() As String Implements IUserDefinedInformzPersonalizationView.Address2
            Get
                Return CType(Getter("Address2"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Address3() As String Implements IUserDefinedInformzPersonalizationView.Address3
            Get
                Return CType(Getter("Address3"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Address4() As String Implements IUserDefinedInformzPersonalizationView.Address4
            Get
                Return CType(Getter("Address4"), String)
            End Get
        End Property

        ''' <summary>
        ''' City, State and PostalCode are plain strings with no country-specific checks in this
        ''' class.
        ''' </summary>
        Public Overridable ReadOnly Property City() As String Implements IUserDefinedInformzPersonalizationView.City
            Get
                Return CType(Getter("City"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property State() As String Implements IUserDefinedInformzPersonalizationView.State
            Get
                Return CType(Getter("State"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PostalCode() As String Implements IUserDefinedInformzPersonalizationView.PostalCode
            Get
                Return CType(Getter("PostalCode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CountryCode() As String Implements IUserDefinedInformzPersonalizationView.CountryCode
            Get
                Return CType(Getter("CountryCode"), String)
            End Get
        End Property

        ''' <summary>
        ''' The description is read on its own and is not derived from CountryCode here.
        ''' </summary>
        Public Overridable ReadOnly Property CountryDescription() As String Implements IUserDefinedInformzPersonalizationView.CountryDescription
            Get
                Return CType(Getter("CountryDescription"), String)
            End Get
        End Property

        ''' <summary>
        ''' Email, phone and fax come back exactly as stored; no format validation happens in this
        ''' class.
        ''' </summary>
        Public Overridable ReadOnly Property PrimaryEmailAddress() As String Implements IUserDefinedInformzPersonalizationView.PrimaryEmailAddress
            Get
                Return CType(Getter("PrimaryEmailAddress"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PrimaryPhone() As String Implements IUserDefinedInformzPersonalizationView.PrimaryPhone
            Get
                Return CType(Getter("PrimaryPhone"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PrimaryFax() As String Implements IUserDefinedInformzPersonalizationView.PrimaryFax
            Get
                Return CType(Getter("PrimaryFax"), String)
            End Get
        End Property

        ''' <summary>
        ''' Boolean conversion: Nothing gives False, a nonzero number gives True and zero gives
        ''' False.
        ''' </summary>
        Public Overridable ReadOnly Property AllowEmailFlag() As Boolean Implements IUserDefinedInformzPersonalizationView.AllowEmailFlag
            Get
                Return CType(Getter("AllowEmailFlag"), Boolean)
            End Get
        End Property

    End Class
End Namespace
