' Represents one project activity record as a business object. Each property reads or writes a
' field by name through the base Getter and Setter, using the property names that the collection's
' InitializeSchema registers. Typed results come from CLng, CStr or CDate conversions. The
' constructors only forward to the base class, either with a container and an optional DataRow or
' with a schema.
Imports System.Runtime.Serialization
Namespace UserDefinedInfo
<Serializable> _
Public Class UserDefinedMelsalinProjectActivity
	Inherits CALNENIX.API.Core.BusinessObject
	Implements IUserDefinedMelsalinProjectActivity

#Region " Class Member Declarations "
#End Region
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        ' Passing Nothing as the row creates an item tied to the container with no loaded data.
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

#Region " Class Property Declarations "
    ''' <summary>
    ''' The string passed to Getter and Setter must match the schema's property name exactly. The
    ''' same holds for each property below.
    ''' </summary>
    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectActivity.ProjectId
        Get
            ' If Getter returns Nothing, CLng gives 0.
            Return CLng(Getter("ProjectId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ProjectId", Value)
        End Set
    End Property
    Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinProjectActivity.ServiceCode
        Get
            ' If Getter returns Nothing, CStr returns Nothing rather than an empty string.
            Return CStr(Getter("ServiceCode"))
        End Get
        Set(ByVal Value As String)
            Setter("ServiceCode", Value)
        End Set
    End Property
    Public Overridable Property ActivityCode() As String Implements IUserDefinedMelsalinProjectActivity.ActivityCode
        Get
            Return CStr(Getter("ActivityCode"))
        End Get
        Set(ByVal Value As String)
            Setter("ActivityCode", Value)
        End Set
    End Property
    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectActivity.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinProjectActivity.AddedOn
        Get
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectActivity.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    ''' <summary>
    ''' ChangedOn is optional, so if Getter returns Nothing, CDate gives the default Date of 1
    ''' January 0001.
    ''' </summary>
    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinProjectActivity.ChangedOn
        Get
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectActivity.ConcurrencyId
        Get
            ' ConcurrencyId is read and written like any other field, with no increment in this
            ' class.
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace
