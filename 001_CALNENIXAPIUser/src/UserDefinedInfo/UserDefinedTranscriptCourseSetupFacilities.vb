' Represents one record of the user-defined transcript course setup facilities data as a business
' object whose field values live in the base class and are read and written by name. Each typed
' property passes a fixed string key to Getter or Setter and converts the returned object with a
' VB conversion function. Each constructor hands its argument straight to the base constructor: an
' empty object, one owned by a container collection, one built over a DataRow, one built from a
' schema, or one rebuilt from serialized data.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
    ''' <summary>
    ''' Serializable works together with the (info, context) constructor below so a formatter can
    ''' rebuild the object; that constructor only forwards to the base, so any saved state is
    ''' restored there.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedTranscriptCourseSetupFacilities
        Inherits BusinessObject
        Implements IUserDefinedTranscriptCourseSetupFacilities

        Sub New()
            MyBase.New()
        End Sub
        Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' Builds the object over an existing DataRow as well as its owning collection; both are
        ''' passed to the base unchanged.
        ''' </summary>
        Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            mybase.New(Container, Row)
        End Sub
        Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

#Region " Serialization "
        Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The string given to Getter and Setter is the stored field key, not the property name;
        ''' changing it changes which value the property reads and writes.
        ''' </summary>
        Public Overridable Property OrganizationId() As String Implements IUserDefinedTranscriptCourseSetupFacilities.OrganizationId
            Get
                Return CStr(Getter("OrganizationId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationId", Value)
            End Set
        End Property

        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedTranscriptCourseSetupFacilities.OrganizationUnitId
            Get
                Return CStr(Getter("OrganizationUnitId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationUnitId", Value)
            End Set
        End Property

        Public Overridable Property CourseCode() As String Implements IUserDefinedTranscriptCourseSetupFacilities.CourseCode
            Get
                Return CStr(Getter("CourseCode"))
            End Get
            Set(ByVal Value As String)
                Setter("CourseCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' CLng turns the stored object into a Long; under VB rules a Nothing value becomes 0.
        ''' </summary>
        Public Overridable Property SetupId() As Long Implements IUserDefinedTranscriptCourseSetupFacilities.SetupId
            Get
                Return CLng(Getter("SetupId"))
            End Get
            Set(ByVal Value As Long)
                Setter("SetupId", Value)
            End Set
        End Property

        Public Overridable Property FacilityMasterCustomer() As String Implements IUserDefinedTranscriptCourseSetupFacilities.FacilityMasterCustomer
            Get
                Return CStr(Getter("FacilityMasterCustomer"))
            End Get
            Set(ByVal Value As String)
                Setter("FacilityMasterCustomer", Value)
            End Set
        End Property

        ''' <summary>
        ''' CInt narrows to a 32-bit Integer, so a stored value above 2,147,483,647 raises an
        ''' OverflowException instead of wrapping.
        ''' </summary>
        Public Overridable Property FacilitySubcustomer() As Integer Implements IUserDefinedTranscriptCourseSetupFacilities.FacilitySubcustomer
            Get
                Return CInt(Getter("FacilitySubcustomer"))
            End Get
            Set(ByVal Value As Integer)
                Setter("FacilitySubcustomer", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedTranscriptCourseSetupFacilities.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' CDate accepts a Date or a date string; a Nothing value becomes the default Date,
        ''' midnight on 1 January of year 1.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedTranscriptCourseSetupFacilities.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedTranscriptCourseSetupFacilities.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedTranscriptCourseSetupFacilities.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedTranscriptCourseSetupFacilities.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Bindable(True) marks this list as a property data-binding tools should offer. It has no
        ''' setter, so callers work with the related records through the returned list rather than
        ''' by replacing it.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedTranscriptCourseSetup() As IUserDefinedTranscriptCourseSetupList
            Get
                Return CType(Getter("UserDefinedTranscriptCourseSetup"), IUserDefinedTranscriptCourseSetupList)
            End Get
        End Property

#End Region

    End Class
End Namespace
