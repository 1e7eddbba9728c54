Option Strict Off
Option Explicit On 

Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Shared

Namespace UserDefinedInfo
''' <summary>
''' One row of USR_MTG_PRODUCT_CONFIRM_TEXT. Values are read and written by property name through
''' Getter and Setter, so each name used here must match a Name entry in the list schema.
''' </summary>
<Serializable()> _
Public Class UserDefinedMeetingProductConfirmText
	Inherits BusinessObject
	Implements IUserDefinedMeetingProductConfirmText
	
	#Region " Constructors "
	
	''' <summary>
	''' New - Creates new object with no container
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
    	MyBase.New()
	End Sub

	''' <summary>
	''' New - creates new object within a container
	''' </summary>
	''' <param name="Container">Container of this object</param>
	''' <remarks></remarks>
	Public Sub New(ByVal Container As IBusinessObjectCollection)
    	' No data row is passed, so the object starts without loaded values.
    	MyBase.New(Container, Nothing)
	End Sub
	
	''' <summary>
	''' New - creates new object within a container, with a data row
	''' </summary>
	''' <param name="Container">Collection container of this object</param>
	''' <param name="Row">Datarow to load object values from</param>
	''' <remarks></remarks>
	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
		' Field values are loaded from the given row.
		MyBase.New(Container, Row)
	End Sub

	''' <summary>
	''' New - creates a new object with a schema
	''' </summary>
	''' <param name="Schema">Schema definition object for this object</param>
	''' <remarks></remarks>
	Public Sub New(ByVal Schema As ISchema)
		MyBase.New(Schema)
	End Sub
	
	''' <summary>
	''' New - for serialization
	''' </summary>
	''' <remarks></remarks>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

	#End Region

	#Region " Custom Methods/Properties "
	
	''' <summary>
	''' Gets and sets the value for ProductId.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	Public Overridable Property ProductId() As Long Implements IUserDefinedMeetingProductConfirmText.ProductId
		Get
    		' With Option Strict Off, CType turns a Nothing value into 0.
    		Return CType(Getter("ProductId"), Long)
		End Get
		Set(ByVal Value As Long)
			Setter("ProductId", Value)
		End Set
	End Property
	
	''' <summary>
	''' Gets and sets the value for StartDate.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	Public Overridable Property StartDate() As Date Implements IUserDefinedMeetingProductConfirmText.StartDate
		Get
    		Return CType(Getter("StartDate"), Date)
		End Get
		Set(ByVal Value As Date)
			Setter("StartDate", Value)
		End Set
	End Property

	''' <summary>
	''' Gets and sets the value for EndDate.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	Public Overridable Property EndDate() As Date Implements IUserDefinedMeetingProductConfirmText.EndDate
		Get
    		' EndDate is optional. If Getter returns Nothing, CType gives the zero Date, 1/1/0001,
    		' rather than Nothing.
    		Return CType(Getter("EndDate"), Date)
		End Get
		Set(ByVal Value As Date)
			Setter("EndDate", Value)
		End Set
	End Property
	
	''' <summary>
	''' Gets and sets the value for ConfirmText.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	Public Overridable Property ConfirmText() As String Implements IUserDefinedMeetingProductConfirmText.ConfirmText
		Get
    		' A Nothing value stays Nothing, so callers must allow for a missing text.
    		Return CType(Getter("ConfirmText"), String)
		End Get
		Set(ByVal Value As String)
			Setter("ConfirmText", Value)
		End Set
	End Property

    ''' <summary>
    ''' Gets and sets the value for AddedBy.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property AddedBy() As String Implements IUserDefinedMeetingProductConfirmText.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the value for AddedOn.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedMeetingProductConfirmText.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the value for ChangedBy.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property ChangedBy() As String Implements IUserDefinedMeetingProductConfirmText.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the value for ChangedOn.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMeetingProductConfirmText.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the value for ConcurrencyId.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMeetingProductConfirmText.ConcurrencyId
        Get
            ' This is read like any other field. The schema gives it a default of 0 and requires
            ' it.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

	#End Region

	#Region " Interface Implementations "

	#End Region

End Class
End Namespace
