' A serializable business object for one survey contract record. Every scalar, code and navigation
' value is read and written through the BusinessObject base's Getter and Setter, keyed by a
' field-name string, so the class keeps no fields of its own. The constructors only forward their
' arguments to the matching base constructor, and the base chooses whether the object starts
' empty, joins a collection, reloads from a DataRow, uses a schema or is deserialized. Each of the
' three code-typed values (GroupCode, Frequency, FeeType) has a String companion that reads the
' code text and sets the value by looking the text up in the current code object's list.
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
''' <summary>
''' UserDefinedSurveyContract.
''' </summary>
''' <remarks>
''' Implements Generated UserDefinedSurveyContract.
''' </remarks>
    <Serializable()> Public Class UserDefinedSurveyContract
        Inherits BusinessObject
        Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContract

#Region " Constructors "

        ''' <summary>
        ''' Parameterless form: the base constructor receives no container, row or schema.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            ' Joins the given collection but passes Nothing as the row, so no existing DataRow is
            ' attached, unlike the overload below that reloads one.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <remarks>
        ''' Used by the framework to re-constitute an existing business object.
        ''' It is strongly recommended that you maintain accurate and correct Microsoft Intellisense
        ''' documentation for this method (see example below). If you need to invoke this
        ''' method directly, then always use Microsoft Intellisense to guide yourself in
        ''' passing the correct parameter values.
        ''' </remarks>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' The Row passed here becomes the object's data source in the base, so the values the
            ' property getters return come from that existing record.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the object from a schema alone, with no container or row, leaving its
            ' interpretation to the base.
            MyBase.New(Schema)
        End Sub

#End Region

#Region " Serialization "

        ' This new method is called during de-serialization, to restore properties from serialized child elements
        ' NOTE - there is no corresponding GetObjectData() method because base class contains the implementation to get the correct schema and then serializes all properties from its schema, including from derived classes.
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base reads the property values back from info. This signature, together with the
            ' Serializable attribute, lets the runtime rebuild the object.
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Implementation - Properties "

        ''' <summary>
        ''' Field names are string literals checked only at run time, so each name passed to Getter
        ''' or Setter must match the name the base stores it under, and the same literal must be
        ''' used in both accessors.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSurveyContract.MasterCustomerId
            Get
                Return Getter("MasterCustomerId")
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read and written under its own field name, like every scalar property below. Nothing in
        ''' this class checks that it matches any other value.
        ''' </summary>
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSurveyContract.SubcustomerId
            Get
                Return Getter("SubcustomerId")
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property SurveyId() As Long Implements IUserDefinedSurveyContract.SurveyId
            Get
                Return Getter("SurveyId")
            End Get
            Set(ByVal Value As Long)
                Setter("SurveyId", Value)
            End Set
        End Property

        Public Overridable Property SurveyName() As String Implements IUserDefinedSurveyContract.SurveyName
            Get
                Return Getter("SurveyName")
            End Get
            Set(ByVal Value As String)
                Setter("SurveyName", Value)
            End Set
        End Property

        ''' <summary>
        ''' StartDate and EndDate are stored independently. Nothing here requires EndDate to fall on
        ''' or after StartDate.
        ''' </summary>
        Public Overridable Property StartDate() As Date Implements IUserDefinedSurveyContract.StartDate
            Get
                Return Getter("StartDate")
            End Get
            Set(ByVal Value As Date)
                Setter("StartDate", Value)
            End Set
        End Property

        Public Overridable Property EndDate() As Date Implements IUserDefinedSurveyContract.EndDate
            Get
                Return Getter("EndDate")
            End Get
            Set(ByVal Value As Date)
                Setter("EndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Holds a code object rather than its text. GroupCodeString below reads and writes the
        ''' same stored value as text.
        ''' </summary>
        Public Overridable Property GroupCode() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyContract.GroupCode
            Get
                Return Getter("GroupCode")
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("GroupCode", Value)
            End Set
        End Property

        ' Implement this because of a problem with Deserialization and an inherited class can't call on this class's property
        Public Overridable Property GroupCodeString() As String Implements IUserDefinedSurveyContract.GroupCodeString
            Get
                ' Reads the stored value through Getter, not the overridable GroupCode property,
                ' so an override of GroupCode in a derived class is bypassed on read but still
                ' used by the setter below.
                Dim ddObj As ICode = Getter("GroupCode")
                ' Returns an empty string instead of Nothing when no group code is stored, so
                ' callers can use the text without a null check.
                If ddObj Is Nothing Then Return String.Empty
                Return ddObj.Code
            End Get
            Set(ByVal Value As String)
                ' Looks up Value in the List of the code object currently held by GroupCode,
                ' converts the found item with ToCodeObject and assigns it through GroupCode,
                ' which stores it with Setter. A code object must already be present for its List
                ' to be reached. For example, setting "A" replaces the stored code with the list
                ' item keyed "A".
                GroupCode = GroupCode.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property Frequency() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyContract.Frequency
            Get
                Return Getter("Frequency")
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("Frequency", Value)
            End Set
        End Property

        ' Implement this because of a problem with Deserialization and an inherited class can't call on this class's property
        Public Overridable Property FrequencyString() As String Implements IUserDefinedSurveyContract.FrequencyString
            Get
                ' Same pattern as GroupCodeString: reads the stored Frequency field directly and
                ' yields its Code text.
                Dim ddObj As ICode = Getter("Frequency")
                If ddObj Is Nothing Then Return String.Empty
                Return ddObj.Code
            End Get
            Set(ByVal Value As String)
                ' Resolves the text through the List of the Frequency object already held, so the
                ' assignment depends on that object existing before the lookup.
                Frequency = Frequency.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property Year() As Integer Implements IUserDefinedSurveyContract.Year
            Get
                Return Getter("Year")
            End Get
            Set(ByVal Value As Integer)
                Setter("Year", Value)
            End Set
        End Property

        ''' <summary>
        ''' Fee is a Decimal. Its meaning can depend on FeeType, but nothing in this class links the
        ''' two values.
        ''' </summary>
        Public Overridable Property Fee() As Decimal Implements IUserDefinedSurveyContract.Fee
            Get
                Return Getter("Fee")
            End Get
            Set(ByVal Value As Decimal)
                Setter("Fee", Value)
            End Set
        End Property

        Public Overridable Property FeeType() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyContract.FeeType
            Get
                Return Getter("FeeType")
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("FeeType", Value)
            End Set
        End Property

        ' Implement this because of a problem with Deserialization and an inherited class can't call on this class's property
        Public Overridable Property FeeTypeString() As String Implements IUserDefinedSurveyContract.FeeTypeString
            Get
                ' Same pattern as the other String companions: reads the stored FeeType field
                ' directly and returns an empty string when none is held.
                Dim ddObj As ICode = Getter("FeeType")
                If ddObj Is Nothing Then Return String.Empty
                Return ddObj.Code
            End Get
            Set(ByVal Value As String)
                ' The text is looked up in the List of the FeeType object currently stored, and
                ' the result is written back through the FeeType property.
                FeeType = FeeType.List.Item(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' The contact fields form their own group of values, stored separately from
        ''' MasterCustomerId and SubcustomerId. This class does not check them against any other
        ''' record.
        ''' </summary>
        Public Overridable Property ContactMasterCustomerId() As String Implements IUserDefinedSurveyContract.ContactMasterCustomerId
            Get
                Return Getter("ContactMasterCustomerId")
            End Get
            Set(ByVal Value As String)
                Setter("ContactMasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property ContactSubcustomerId() As Integer Implements IUserDefinedSurveyContract.ContactSubcustomerId
            Get
                Return Getter("ContactSubcustomerId")
            End Get
            Set(ByVal Value As Integer)
                Setter("ContactSubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property ContactAddressId() As Long Implements IUserDefinedSurveyContract.ContactAddressId
            Get
                Return Getter("ContactAddressId")
            End Get
            Set(ByVal Value As Long)
                Setter("ContactAddressId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a plain string. Nothing here rebuilds it when ContactAddressId changes, so the
        ''' two values can differ unless the caller updates both.
        ''' </summary>
        Public Overridable Property ContactFormattedAddress() As String Implements IUserDefinedSurveyContract.ContactFormattedAddress
            Get
                Return Getter("ContactFormattedAddress")
            End Get
            Set(ByVal Value As String)
                Setter("ContactFormattedAddress", Value)
            End Set
        End Property

        Public Overridable Property ContactEmail() As String Implements IUserDefinedSurveyContract.ContactEmail
            Get
                Return Getter("ContactEmail")
            End Get
            Set(ByVal Value As String)
                Setter("ContactEmail", Value)
            End Set
        End Property

        Public Overridable Property ContactPhone() As String Implements IUserDefinedSurveyContract.ContactPhone
            Get
                Return Getter("ContactPhone")
            End Get
            Set(ByVal Value As String)
                Setter("ContactPhone", Value)
            End Set
        End Property

        Public Overridable Property IdPrefix() As String Implements IUserDefinedSurveyContract.IdPrefix
            Get
                Return Getter("IdPrefix")
            End Get
            Set(ByVal Value As String)
                Setter("IdPrefix", Value)
            End Set
        End Property

        ''' <summary>
        ''' AddedBy, AddedOn, ChangedBy and ChangedOn are plain settable values. Nothing in this
        ''' class fills or updates them on its own.
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyContract.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyContract.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyContract.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyContract.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read and written like any other Long field. No code here increments it or compares it
        ''' with another value.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyContract.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' LabelName and ContactLabelName are plain text values with no link to the other fields in
        ''' this class.
        ''' </summary>
        Public Overridable Property LabelName() As String Implements IUserDefinedSurveyContract.LabelName
            Get
                Return Getter("LabelName")
            End Get
            Set(ByVal Value As String)
                Setter("LabelName", Value)
            End Set
        End Property

        Public Overridable Property ContactLabelName() As String Implements IUserDefinedSurveyContract.ContactLabelName
            Get
                Return Getter("ContactLabelName")
            End Get
            Set(ByVal Value As String)
                Setter("ContactLabelName", Value)
            End Set
        End Property

#End Region

#Region " Implementation - Navigation "

        ''' <summary>
        ''' Bindable(True), from System.ComponentModel, marks this collection as a data-binding
        ''' source. It is read-only, so callers change participants through the returned collection,
        ''' not by replacing it.
        ''' </summary>
        <Bindable(True)> Public Overridable ReadOnly Property UserDefinedSurveyContractParticipants() As IUserDefinedSurveyContractParticipants
            Get
                ' The collection comes from the base under this field name, in the same way the
                ' scalar values do. How it is loaded or created is left to the base.
                Return Getter("UserDefinedSurveyContractParticipants")
            End Get
        End Property

#End Region

    End Class
End Namespace
