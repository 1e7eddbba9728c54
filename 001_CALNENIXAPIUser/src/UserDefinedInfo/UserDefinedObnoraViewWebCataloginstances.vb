' Gives read-only, typed access to one catalog-instance record held by the BusinessObject base
' class. Every property passes its own name as a string to the inherited Getter and returns the
' result as the declared type. The fields cover product, course, dates, location, prices, seat and
' flag values, and registration links. No property has a setter, so this class never changes the
' record; values come only from the base class's data. The constructors only forward their
' arguments to the base class, which holds the container, row or schema.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Namespace UserDefinedInfo

  ''' <summary> 
  ''' USR_OBNORA_VW_WEB_CATALOGINSTANCE Business Object
  ''' </summary> 
  <Serializable()> _
  Public Class UserDefinedObnoraViewWebCataloginstances
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewWebCataloginstances

#Region " CALNENIX Class Factory "

    '/// <summary>
    '/// Default constructor. 
    '/// </summary>
    Public Sub New()
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Container.
    '/// </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' Passes Nothing as the row, so the object is linked to its collection but starts with no
      ' data row behind the getters.
      MyBase.New(Container, Nothing)
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Container and Row property
    '/// </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      ' Wraps an existing DataRow, so the getters read that row's values through the base class.
      MyBase.New(Container, Row)
    End Sub

    '/// <	summary>
    '/// Creates new instance and sets Schema property
    '/// </summary>
    Public Sub New(ByVal Schema As ISchema)
      ' Builds the object from a schema alone, without a container or row.
      MyBase.New(Schema)
    End Sub

#End Region

    '/// <summary>
    '/// Constructor for serialization. 
    '/// </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Hands the serialized state straight to the base class; this class declares no fields of
      ' its own to restore.
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The string given to Getter must match the field name exactly, since each property looks up
    ''' its value by name; the result is returned as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property ProductId() As Decimal Implements IUserDefinedObnoraViewWebCataloginstances.ProductId
      Get
        Return Getter("ProductId")
      End Get
    End Property

    Public Overridable ReadOnly Property ProductCode() As String Implements IUserDefinedObnoraViewWebCataloginstances.ProductCode
      Get
        Return Getter("ProductCode")
      End Get
    End Property

    Public Overridable ReadOnly Property CourseCode() As String Implements IUserDefinedObnoraViewWebCataloginstances.CourseCode
      Get
        Return Getter("CourseCode")
      End Get
    End Property

    Public Overridable ReadOnly Property ProductName() As String Implements IUserDefinedObnoraViewWebCataloginstances.ProductName
      Get
        Return Getter("ProductName")
      End Get
    End Property

    ''' <summary>
    ''' Date and text forms of the start date are read as two separate fields; nothing here derives
    ''' one from the other, so they can differ if the data does.
    ''' </summary>
    Public Overridable ReadOnly Property StartDateDatetime() As Date Implements IUserDefinedObnoraViewWebCataloginstances.StartDateDatetime
      Get
        Return Getter("StartDateDatetime")
      End Get
    End Property

    Public Overridable ReadOnly Property StartDate() As String Implements IUserDefinedObnoraViewWebCataloginstances.StartDate
      Get
        Return Getter("StartDate")
      End Get
    End Property

    ''' <summary>
    ''' The end date likewise comes as a Date here and as text from EndDate, each read by its own
    ''' name.
    ''' </summary>
    Public Overridable ReadOnly Property EndDateDatetime() As Date Implements IUserDefinedObnoraViewWebCataloginstances.EndDateDatetime
      Get
        Return Getter("EndDateDatetime")
      End Get
    End Property

    Public Overridable ReadOnly Property EndDate() As String Implements IUserDefinedObnoraViewWebCataloginstances.EndDate
      Get
        Return Getter("EndDate")
      End Get
    End Property

    Public Overridable ReadOnly Property TimeBlock() As String Implements IUserDefinedObnoraViewWebCataloginstances.TimeBlock
      Get
        Return Getter("TimeBlock")
      End Get
    End Property

    Public Overridable ReadOnly Property Notes() As String Implements IUserDefinedObnoraViewWebCataloginstances.Notes
      Get
        Return Getter("Notes")
      End Get
    End Property

    Public Overridable ReadOnly Property Location() As String Implements IUserDefinedObnoraViewWebCataloginstances.Location
      Get
        Return Getter("Location")
      End Get
    End Property

    Public Overridable ReadOnly Property Region() As String Implements IUserDefinedObnoraViewWebCataloginstances.Region
      Get
        Return Getter("Region")
      End Get
    End Property

    Public Overridable ReadOnly Property State() As String Implements IUserDefinedObnoraViewWebCataloginstances.State
      Get
        Return Getter("State")
      End Get
    End Property

    ''' <summary>
    ''' Member and non-member prices are separate fields; this class does not pick between them for
    ''' a caller.
    ''' </summary>
    Public Overridable ReadOnly Property Price() As Decimal Implements IUserDefinedObnoraViewWebCataloginstances.Price
      Get
        Return Getter("Price")
      End Get
    End Property

    Public Overridable ReadOnly Property PriceNonmember() As Decimal Implements IUserDefinedObnoraViewWebCataloginstances.PriceNonmember
      Get
        Return Getter("PriceNonmember")
      End Get
    End Property

    ''' <summary>
    ''' Returned as Decimal, not Integer, whatever the stored count is.
    ''' </summary>
    Public Overridable ReadOnly Property SeatsAvailable() As Decimal Implements IUserDefinedObnoraViewWebCataloginstances.SeatsAvailable
      Get
        Return Getter("SeatsAvailable")
      End Get
    End Property

    ''' <summary>
    ''' The Yn fields stay strings and are returned as stored; callers must compare the text
    ''' themselves, because no Boolean conversion happens here.
    ''' </summary>
    Public Overridable ReadOnly Property WaitlistAvailableYn() As String Implements IUserDefinedObnoraViewWebCataloginstances.WaitlistAvailableYn
      Get
        Return Getter("WaitlistAvailableYn")
      End Get
    End Property

    Public Overridable ReadOnly Property CancelledYn() As String Implements IUserDefinedObnoraViewWebCataloginstances.CancelledYn
      Get
        Return Getter("CancelledYn")
      End Get
    End Property

    Public Overridable ReadOnly Property EarlyBirdYn() As String Implements IUserDefinedObnoraViewWebCataloginstances.EarlyBirdYn
      Get
        Return Getter("EarlyBirdYn")
      End Get
    End Property

    ''' <summary>
    ''' Whether seats are shown is held in its own field, independent of the SeatsAvailable value.
    ''' </summary>
    Public Overridable ReadOnly Property ShowSeatsAvailableYn() As String Implements IUserDefinedObnoraViewWebCataloginstances.ShowSeatsAvailableYn
      Get
        Return Getter("ShowSeatsAvailableYn")
      End Get
    End Property

    ''' <summary>
    ''' Read independently of EarlyBirdYn; this class does not compare the date with today or with
    ''' the flag.
    ''' </summary>
    Public Overridable ReadOnly Property EarlyBirdEndDate() As Date Implements IUserDefinedObnoraViewWebCataloginstances.EarlyBirdEndDate
      Get
        Return Getter("EarlyBirdEndDate")
      End Get
    End Property

    ''' <summary>
    ''' The link fields are returned as stored text, with no checks or formatting.
    ''' </summary>
    Public Overridable ReadOnly Property Registernowurl() As String Implements IUserDefinedObnoraViewWebCataloginstances.Registernowurl
      Get
        Return Getter("Registernowurl")
      End Get
    End Property

    Public Overridable ReadOnly Property Registergroupurl() As String Implements IUserDefinedObnoraViewWebCataloginstances.Registergroupurl
      Get
        Return Getter("Registergroupurl")
      End Get
    End Property

    Public Overridable ReadOnly Property Moreinfourl() As String Implements IUserDefinedObnoraViewWebCataloginstances.Moreinfourl
      Get
        Return Getter("Moreinfourl")
      End Get
    End Property

  End Class

End Namespace
