Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' <para>Represents a single Survey Coda Product business object.</para>
    ''' <para> Inherits from <see cref="T:CALNENIX.API.Core.BusinessObject">BusinessObject</see> base class.</para>
    ''' </summary>
    ''' <seealso cref="T:CALNENIX.API.Core.BusinessObject">BusinessObject</seealso>
    ''' <seealso cref="T:CALNENIX.API.Core.IBusinessObject">IBusinessObject</seealso>
    '''-----------------------------------------------------------------------------
    <Serializable()> _
     Public Class UserDefinedSurveyCodaProduct
        Inherits BusinessObject
        Implements IUserDefinedSurveyCodaProduct

#Region " Constructors "

        ''' <summary>
        ''' Default constructor.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Constructor specifying the containing collection
        ''' </summary>
        ''' <param name="Container">The containing business object collection</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' DirectCast(Nothing, DataRow) selects the (Container, Row) overload of the base
            ' constructor, so the object starts out with no data row.
            MyBase.New(Container, DirectCast(Nothing, DataRow))

        End Sub


        ''' <summary>
        ''' Constructor specifying the containing collection and the data row
        ''' </summary>
        ''' <param name="Container">The containing business object collection</param>
        ''' <param name="Row">The data row that holds the object's values</param>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)

        End Sub


        ''' <summary>
        ''' Constructor specifying the schema
        ''' </summary>
        ''' <param name="Schema">The schema of the business object</param>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)

        End Sub


        ''' <summary>
        ''' Serialization constructor
        ''' </summary>
        ''' <param name="info">Serialization information object.</param>
        ''' <param name="context">Streaming context object for the serialized stream.</param>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization calls this constructor. The saved state is passed to the base class
            ' unchanged.
            MyBase.New(info, context)

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Survey Code
        ''' </summary>
        Public Overridable Property SurveyCode() As String Implements IUserDefinedSurveyCodaProduct.SurveyCode
            Get
                ' The name passed to Getter and Setter must equal the property Name in the
                ' collection's schema. If Getter returns DBNull.Value, CStr throws
                ' InvalidCastException. A Nothing result comes back as Nothing.
                Return CStr(Me.Getter("SurveyCode"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("SurveyCode", Value)
            End Set
        End Property


        ''' <summary>
        ''' Year
        ''' </summary>
        Public Overridable Property Year() As String Implements IUserDefinedSurveyCodaProduct.Year
            Get
                ' Year is held as text, so values compare and sort as strings, not as numbers.
                Return CStr(Me.Getter("Year"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("Year", Value)
            End Set
        End Property


        ''' <summary>
        ''' Product Id
        ''' </summary>
        Public Overridable Property ProductId() As Long Implements IUserDefinedSurveyCodaProduct.ProductId
            Get
                ' CLng turns Nothing into 0 but throws InvalidCastException on DBNull.Value. The
                ' schema declares a range of 0 through 999999999999 for this value.
                Return CLng(Me.Getter("ProductId"))
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ProductId", Value)
            End Set
        End Property


        ''' <summary>
        ''' Product Code
        ''' </summary>
        Public Overridable Property ProductCode() As String Implements IUserDefinedSurveyCodaProduct.ProductCode
            Get
                Return CStr(Me.Getter("ProductCode"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("ProductCode", Value)
            End Set
        End Property


        ''' <summary>
        ''' Added By
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyCodaProduct.AddedBy
            Get
                Return CStr(Me.Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property


        ''' <summary>
        ''' Added On
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyCodaProduct.AddedOn
            Get
                Return CDate(Me.Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property


        ''' <summary>
        ''' Modified By
        ''' </summary>
        Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyCodaProduct.ChangedBy
            Get
                Return CStr(Me.Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property


        ''' <summary>
        ''' Modified On
        ''' </summary>
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyCodaProduct.ChangedOn
            Get
                ' ChangedOn is optional in the schema and has no default. CDate turns Nothing into
                ' Date.MinValue and throws InvalidCastException on DBNull.Value.
                Return CDate(Me.Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property


        ''' <summary>
        ''' Concurrency Id
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyCodaProduct.ConcurrencyId
            Get
                ' The schema declares this value required, with a default of 0 and a range of 0
                ' through 999999999999.
                Return CLng(Me.Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
