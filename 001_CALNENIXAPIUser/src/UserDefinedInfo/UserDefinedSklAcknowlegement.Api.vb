#If Not _MINIREGION Then
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Security.Principal
Imports System.Data

Imports CALNENIX.API.Core

Imports CALNENIX
Imports CALNENIX.Enumerations
#End If
Namespace UserDefinedInfo

  ''' <summary>
  ''' An object that represents the UserDefinedSklAcknowlegement parameters.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedSklAcknowlegement 
Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedSklAcknowlegement
#Region "Constructors / Destructors / Initialization Routines"

    Public Sub New() 
      MyBase.New()
    End Sub

    Public Sub New( ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection )
      ' No DataRow is given, so the object starts without loaded column values.
      MyBase.New(Container, Nothing)
    End Sub
    
    Public Sub New( ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row as DataRow )
      ' Takes its column values from the given row of the container's table.
      MyBase.New(Container, Row)
    End Sub
    
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub
    
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext )
      MyBase.New(info, context)
    End Sub
    
#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Gets the Acknowledgement Id.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ACK_ID</remarks>
    Overridable Property AcknowledgementId() As Long Implements IUserDefinedSklAcknowlegement.AcknowledgementId
      Get
          ' Values are stored under the schema property name, so this string must match the
          ' collection schema. If Getter returns Nothing, CType yields 0.
          Return CType(Getter("AcknowledgementId"), Long)
      End Get
      Set(ByVal Value As Long)
          Setter("AcknowledgementId", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Acknowledgement Text.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ACK_TEXT</remarks>
    Overridable Property AcknowledgementText() As String Implements IUserDefinedSklAcknowlegement.AcknowledgementText
      Get
          ' CType leaves Nothing as Nothing, so this can return Nothing rather than an empty
          ' string.
          Return CType(Getter("AcknowledgementText"), String)
      End Get
      Set(ByVal Value As String)
          Setter("AcknowledgementText", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Link.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.LINK</remarks>
    Overridable Property Link() As String Implements IUserDefinedSklAcknowlegement.Link
      Get
          Return CType(Getter("Link"), String)
      End Get
      Set(ByVal Value As String)
          Setter("Link", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Assessment.
    ''' </summary>
    ''' <value>Property type: Code</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ASSESSMENT</remarks>
    Overridable Property Assessment() As CALNENIX.API.Core.ICode Implements IUserDefinedSklAcknowlegement.Assessment
      Get
          ' Nothing when no code has been set.
          Return CType(Getter("Assessment"), CALNENIX.API.Core.ICode )
      End Get
      Set(ByVal Value As CALNENIX.API.Core.ICode)
          Setter("Assessment", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets the code of the Assessment item.
    ''' </summary>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ASSESSMENT</remarks>
    Overridable Property AssessmentString() As String Implements IUserDefinedSklAcknowlegement.AssessmentString
      Get
          ' Reads the stored code through Getter rather than the Assessment property, so an
          ' override of Assessment is not used here.
          Dim temp As CALNENIX.API.Core.ICode = CType(Getter("Assessment"), CALNENIX.API.Core.ICode)
          ' Returns String.Empty, never Nothing, when no code is set.
          If temp is Nothing Then Return String.Empty
          Return temp.Code
      End Get
      Set(ByVal Value As String)
              ' Reads Assessment first, looks the string up through its List, and stores the
              ' resulting code object.
              Assessment = Assessment.List(Value).ToCodeObject()
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Sort Order.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.SORT_ORDER</remarks>
    Overridable Property SortOrder() As Integer Implements IUserDefinedSklAcknowlegement.SortOrder
      Get
          ' The schema bounds this to -999,999,999 through 999,999,999.
          Return CType(Getter("SortOrder"), Integer)
      End Get
      Set(ByVal Value As Integer)
          Setter("SortOrder", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Added By.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ADDOPER</remarks>
    Overridable Property AddedBy() As String Implements IUserDefinedSklAcknowlegement.AddedBy
      Get
          Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
          Setter("AddedBy", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Added On.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.ADDDATE</remarks>
    Overridable Property AddedOn() As DateTime Implements IUserDefinedSklAcknowlegement.AddedOn
      Get
          ' If Getter returns Nothing, CType yields DateTime.MinValue instead of an error.
          Return CType(Getter("AddedOn"), DateTime)
      End Get
      Set(ByVal Value As DateTime)
          Setter("AddedOn", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Modified By.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.MODOPER</remarks>
    Overridable Property ChangedBy() As String Implements IUserDefinedSklAcknowlegement.ChangedBy
      Get
          Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
          Setter("ChangedBy", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Modified On.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.MODDATE</remarks>
    Overridable Property ChangedOn() As DateTime Implements IUserDefinedSklAcknowlegement.ChangedOn
      Get
          ' Optional in the schema. If Getter returns Nothing, CType yields DateTime.MinValue, so
          ' an unmodified record may read as that date.
          Return CType(Getter("ChangedOn"), DateTime)
      End Get
      Set(ByVal Value As DateTime)
          Setter("ChangedOn", Value)
      End Set
    End Property
    
    ''' <summary>
    ''' Gets the Concurrency Id.
    ''' </summary>
    ''' <value>Property type: DataMember</value>
    ''' <remarks>Database Column: USR_SKL_ACKNOWLEGEMENT.CONCURRENCY_ID</remarks>
    Overridable Property ConcurrencyId() As Long Implements IUserDefinedSklAcknowlegement.ConcurrencyId
      Get
          ' Required in the schema with a default of 0.
          Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
          Setter("ConcurrencyId", Value)
      End Set
    End Property
    
#End Region

  End Class
End Namespace
