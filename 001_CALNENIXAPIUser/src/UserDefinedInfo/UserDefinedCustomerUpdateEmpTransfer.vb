' A business object whose properties each read or write a named value through the base class's
' Getter and Setter, keyed by a string that matches the property name. None of the data is kept in
' fields here, so whatever storage BusinessObject manages is the single source of truth. That
' storage may be a DataRow passed to a constructor. The record holds change and transfer ids,
' "To", "From" and "Ind" groups of master id, sub id and label name, contact and address values,
' several flags and audit columns. StateString is the only property with logic: it translates
' between the State code object and its code text.
Imports System.Data
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' The Serializable attribute works together with the (info, context) constructor below, which
	''' hands deserialization data to the base class to rebuild the object.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedCustomerUpdateEmpTransfer
		Inherits BusinessObject
		Implements IUserDefinedCustomerUpdateEmpTransfer

#Region " Constructors "

		''' <summary>
		''' Creates an object with no container, row or schema; only BusinessObject's parameterless
		''' constructor runs.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Forwards Nothing as the row, so this is the same as the two-argument form with no
		''' existing row supplied.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Supplies both the owning collection and an existing DataRow, so the property values come
		''' from whatever the row already holds rather than being set one by one.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		''' <summary>
		''' Builds the object from a schema alone, without a container or row.
		''' </summary>
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor; it only forwards to the base, so every value restored is
		''' whatever BusinessObject wrote into the SerializationInfo.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region
        ''' <summary>
        ''' Every property follows this pattern, and the key string must match the stored column
        ''' name exactly, because a misspelt key still compiles and only fails when the property is
        ''' used. The value from Getter is converted to the property's declared type on return, so a
        ''' stored value that cannot convert to String surfaces as an error here, not in the base
        ''' class.
        ''' </summary>
        Public Overridable Property MasterCustomerId As String Implements IUserDefinedCustomerUpdateEmpTransfer.MasterCustomerId
            Get
                Return Getter("MasterCustomerId")
            End Get
            Set(Value As String)
                ' The setter parameter is declared as Value but used as value; Visual Basic
                ' ignores case, so both names refer to the same parameter.
                Setter("MasterCustomerId", value)
            End Set
        End Property

        ''' <summary>
        ''' Integer conversion happens on return, so a stored value outside the Integer range or of
        ''' a non-numeric type fails when read.
        ''' </summary>
        Public Overridable Property SubcustomerId As Integer Implements IUserDefinedCustomerUpdateEmpTransfer.SubcustomerId
            Get
                Return Getter("SubcustomerId")
            End Get
            Set(Value As Integer)
                Setter("SubcustomerId", value)
            End Set
        End Property

        ''' <summary>
        ''' Declared as Long, like EmpTransferId, LinkAddressId and ConcurrencyId, so stored values
        ''' wider than Integer are preserved.
        ''' </summary>
        Public Overridable Property ChangeId As Long Implements IUserDefinedCustomerUpdateEmpTransfer.ChangeId
            Get
                Return Getter("ChangeId")
            End Get
            Set(Value As Long)
                Setter("ChangeId", value)
            End Set
        End Property

        Public Overridable Property EmpTransferId As Long Implements IUserDefinedCustomerUpdateEmpTransfer.EmpTransferId
            Get
                Return Getter("EmpTransferId")
            End Get
            Set(Value As Long)
                Setter("EmpTransferId", value)
            End Set
        End Property

        ''' <summary>
        ''' The "To" group of master id, sub id and label name matches the "From" and "Ind" groups
        ''' below in names and types. A change to one group's types should normally be mirrored in
        ''' the others to keep the interface consistent.
        ''' </summary>
        Public Overridable Property ToMasterCustomerId As String Implements IUserDefinedCustomerUpdateEmpTransfer.ToMasterCustomerId
            Get
                Return Getter("ToMasterCustomerId")
            End Get
            Set(Value As String)
                Setter("ToMasterCustomerId", value)
            End Set
        End Property

        Public Overridable Property ToSubcustomerId As Integer Implements IUserDefinedCustomerUpdateEmpTransfer.ToSubcustomerId
            Get
                Return Getter("ToSubcustomerId")
            End Get
            Set(Value As Integer)
                Setter("ToSubcustomerId", value)
            End Set
        End Property

        Public Overridable Property ToLabelName As String Implements IUserDefinedCustomerUpdateEmpTransfer.ToLabelName
            Get
                Return Getter("ToLabelName")
            End Get
            Set(Value As String)
                Setter("ToLabelName", value)
            End Set
        End Property

        ''' <summary>
        ''' Part of the "From" group, stored under separate keys from the "To" group so both sides
        ''' of the transfer are kept on one record.
        ''' </summary>
        Public Overridable Property FromMasterCustomerId As String Implements IUserDefinedCustomerUpdateEmpTransfer.FromMasterCustomerId
            Get
                Return Getter("FromMasterCustomerId")
            End Get
            Set(Value As String)
                Setter("FromMasterCustomerId", value)
            End Set
        End Property

        Public Overridable Property FromSubcustomerId As Integer Implements IUserDefinedCustomerUpdateEmpTransfer.FromSubcustomerId
            Get
                Return Getter("FromSubcustomerId")
            End Get
            Set(Value As Integer)
                Setter("FromSubcustomerId", value)
            End Set
        End Property

        Public Overridable Property FromLabelName As String Implements IUserDefinedCustomerUpdateEmpTransfer.FromLabelName
            Get
                Return Getter("FromLabelName")
            End Get
            Set(Value As String)
                Setter("FromLabelName", value)
            End Set
        End Property

        ''' <summary>
        ''' Part of the "Ind" group; IndPhone and IndEmail further down use the same prefix but have
        ''' no sub id or label counterpart.
        ''' </summary>
        Public Overridable Property IndMasterCustomerId As String Implements IUserDefinedCustomerUpdateEmpTransfer.IndMasterCustomerId
            Get
                Return Getter("IndMasterCustomerId")
            End Get
            Set(Value As String)
                Setter("IndMasterCustomerId", value)
            End Set
        End Property

        Public Overridable Property IndSubcustomerId As Integer Implements IUserDefinedCustomerUpdateEmpTransfer.IndSubcustomerId
            Get
                Return Getter("IndSubcustomerId")
            End Get
            Set(Value As Integer)
                Setter("IndSubcustomerId", value)
            End Set
        End Property

        Public Overridable Property IndLabelName As String Implements IUserDefinedCustomerUpdateEmpTransfer.IndLabelName
            Get
                Return Getter("IndLabelName")
            End Get
            Set(Value As String)
                Setter("IndLabelName", value)
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so assigning Nothing stores the type's default value rather than
        ''' an empty marker.
        ''' </summary>
        Public Overridable Property EffectiveDate As Date Implements IUserDefinedCustomerUpdateEmpTransfer.EffectiveDate
            Get
                Return Getter("EffectiveDate")
            End Get
            Set(Value As Date)
                Setter("EffectiveDate", value)
            End Set
        End Property

        Public Overridable Property IndPhone As String Implements IUserDefinedCustomerUpdateEmpTransfer.IndPhone
            Get
                Return Getter("IndPhone")
            End Get
            Set(Value As String)
                Setter("IndPhone", value)
            End Set
        End Property

        Public Overridable Property IndEmail As String Implements IUserDefinedCustomerUpdateEmpTransfer.IndEmail
            Get
                Return Getter("IndEmail")
            End Get
            Set(Value As String)
                Setter("IndEmail", value)
            End Set
        End Property

        Public Overridable Property Address1 As String Implements IUserDefinedCustomerUpdateEmpTransfer.Address1
            Get
                Return Getter("Address1")
            End Get
            Set(Value As String)
                Setter("Address1", value)
            End Set
        End Property

        Public Overridable Property Address2 As String Implements IUserDefinedCustomerUpdateEmpTransfer.Address2
            Get
                Return Getter("Address2")
            End Get
            Set(Value As String)
                Setter("Address2", value)
            End Set
        End Property

        Public Overridable Property City As String Implements IUserDefinedCustomerUpdateEmpTransfer.City
            Get
                Return Getter("City")
            End Get
            Set(Value As String)
                Setter("City", value)
            End Set
        End Property

        ''' <summary>
        ''' State and StateString share the single "State" key, so writing either one changes what
        ''' the other returns.
        ''' </summary>
        Public Overridable Property State As ICode Implements IUserDefinedCustomerUpdateEmpTransfer.State
            Get
                Return Getter("State")
            End Get
            Set(Value As ICode)
                Setter("State", value)
            End Set
        End Property

        Public Overridable Property StateString As String Implements IUserDefinedCustomerUpdateEmpTransfer.StateString
            Get
                ' Reads the raw stored object instead of going through the State property, with
                ' the same result, since State's getter only calls Getter("State").
                Dim col As ICode = Getter("State")
                ' A missing code object yields an empty string instead of an exception, so callers
                ' can always treat StateString as text; for example, a stored code whose Code is
                ' "AB" reads back as "AB".
                If col Is Nothing Then
                    Return String.Empty
                Else
                    Return col.Code
                End If
            End Get
            Set(Value As String)
                ' The new code object is found through the list reached from the current State
                ' object, so a State value must already be set before StateString is assigned.
                ' Assigning through the State property routes the result through Setter("State").
                State = State.List(Value).ToCodeObject
            End Set
        End Property


        Public Overridable Property Zip As String Implements IUserDefinedCustomerUpdateEmpTransfer.Zip
            Get
                Return Getter("Zip")
            End Get
            Set(Value As String)
                Setter("Zip", value)
            End Set
        End Property

        Public Overridable Property MailStop As String Implements IUserDefinedCustomerUpdateEmpTransfer.MailStop
            Get
                Return Getter("MailStop")
            End Get
            Set(Value As String)
                Setter("MailStop", value)
            End Set
        End Property

        ''' <summary>
        ''' LinkAddressFlag, LinkAddressId and LinkAddressFormatted are stored independently, so
        ''' nothing in this class keeps the flag, id and formatted text consistent with each other.
        ''' </summary>
        Public Overridable Property LinkAddressFlag As Boolean Implements IUserDefinedCustomerUpdateEmpTransfer.LinkAddressFlag
            Get
                Return Getter("LinkAddressFlag")
            End Get
            Set(Value As Boolean)
                Setter("LinkAddressFlag", value)
            End Set
        End Property

        Public Overridable Property LinkAddressId As Long Implements IUserDefinedCustomerUpdateEmpTransfer.LinkAddressId
            Get
                Return Getter("LinkAddressId")
            End Get
            Set(Value As Long)
                Setter("LinkAddressId", value)
            End Set
        End Property

        ''' <summary>
        ''' Held as plain text under its own key; it is not built from Address1, Address2, City,
        ''' State or Zip by this class.
        ''' </summary>
        Public Overridable Property LinkAddressFormatted As String Implements IUserDefinedCustomerUpdateEmpTransfer.LinkAddressFormatted
            Get
                Return Getter("LinkAddressFormatted")
            End Get
            Set(Value As String)
                Setter("LinkAddressFormatted", value)
            End Set
        End Property

        ''' <summary>
        ''' ServicesFlag, SurveyFlag, WebFlag and WeeklyEmailFlag are independent Boolean values,
        ''' each converted from the stored value on read.
        ''' </summary>
        Public Overridable Property ServicesFlag As Boolean Implements IUserDefinedCustomerUpdateEmpTransfer.ServicesFlag
            Get
                Return Getter("ServicesFlag")
            End Get
            Set(Value As Boolean)
                Setter("ServicesFlag", value)
            End Set
        End Property

        Public Overridable Property SurveyFlag As Boolean Implements IUserDefinedCustomerUpdateEmpTransfer.SurveyFlag
            Get
                Return Getter("SurveyFlag")
            End Get
            Set(Value As Boolean)
                Setter("SurveyFlag", value)
            End Set
        End Property

        Public Overridable Property WebFlag As Boolean Implements IUserDefinedCustomerUpdateEmpTransfer.WebFlag
            Get
                Return Getter("WebFlag")
            End Get
            Set(Value As Boolean)
                Setter("WebFlag", value)
            End Set
        End Property

        Public Overridable Property WeeklyEmailFlag As Boolean Implements IUserDefinedCustomerUpdateEmpTransfer.WeeklyEmailFlag
            Get
                Return Getter("WeeklyEmailFlag")
            End Get
            Set(Value As Boolean)
                Setter("WeeklyEmailFlag", value)
            End Set
        End Property

        ''' <summary>
        ''' Free-form text with no length or content handling in this class.
        ''' </summary>
        Public Overridable Property Notes As String Implements IUserDefinedCustomerUpdateEmpTransfer.Notes
            Get
                Return Getter("Notes")
            End Get
            Set(Value As String)
                Setter("Notes", value)
            End Set
        End Property

        ''' <summary>
        ''' AddedBy, AddedOn, ChangedBy and ChangedOn are ordinary read-write values, and nothing in
        ''' this class fills them in automatically when the record is created or changed.
        ''' </summary>
        Public Overridable Property AddedBy As String Implements IUserDefinedCustomerUpdateEmpTransfer.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(Value As String)
                Setter("AddedBy", value)
            End Set
        End Property

        Public Overridable Property AddedOn As Date Implements IUserDefinedCustomerUpdateEmpTransfer.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(Value As Date)
                Setter("AddedOn", value)
            End Set
        End Property

        Public Overridable Property ChangedBy As String Implements IUserDefinedCustomerUpdateEmpTransfer.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(Value As String)
                Setter("ChangedBy", value)
            End Set
        End Property

        Public Overridable Property ChangedOn As Date Implements IUserDefinedCustomerUpdateEmpTransfer.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(Value As Date)
                Setter("ChangedOn", value)
            End Set
        End Property

        ''' <summary>
        ''' Stored and returned as given, and this class performs no comparison on it.
        ''' </summary>
        Public Overridable Property ConcurrencyId As Long Implements IUserDefinedCustomerUpdateEmpTransfer.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(Value As Long)
                Setter("ConcurrencyId", value)
            End Set
        End Property
    End Class
End Namespace
