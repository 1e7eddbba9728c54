Imports CALNENIX
Imports CALNENIX.API.Core
Imports System.ComponentModel
Imports CALNENIX.Shared

Namespace UserDefinedInfo

    ''' <summary>
    ''' One row of USR_COURSE_CATEGORY. Every value goes through Getter/Setter by property name, so
    ''' each name must match a property in UserDefinedCourseCategories.InitializeSchema.
    ''' </summary>
    <System.Serializable()> _
    Public Class UserDefinedCourseCategory
        Inherits BusinessObject
        Implements IUserDefinedCourseCategory

        ''' <summary>
        ''' Passes no container, row or schema to the base; the overloads below each hand one or
        ''' more of these to the base unchanged.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Builds a record inside the given collection with no data row behind it.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Unlike the one-argument overload, this gives the base an existing DataRow as well as the
        ''' container, rather than Nothing.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Takes only a schema and no container; the property names used in the getters and setters
        ''' below must exist in whatever schema is passed here.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Has the signature that .NET serialization calls to rebuild a Serializable object that
        ''' implements ISerializable; it forwards the stored data and context to the base untouched.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        <System.ComponentModel.Bindable(True)> Overridable Property OrganizationId() As String Implements IUserDefinedCourseCategory.OrganizationId
            Get
                ' The name string appears twice, here and in the setter, so a rename must change
                ' both strings and the schema entry together.
                Return CStr(Getter("OrganizationId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationId", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseCategory.OrganizationUnitId
            Get
                Return CStr(Getter("OrganizationUnitId"))
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationUnitId", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property CourseCode() As String Implements IUserDefinedCourseCategory.CourseCode
            Get
                Return CStr(Getter("CourseCode"))
            End Get
            Set(ByVal Value As String)
                Setter("CourseCode", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property CategoryCode() As ICode Implements IUserDefinedCourseCategory.CategoryCode
            Get
                ' CType leaves Nothing as Nothing, so a record with no category yields Nothing
                ' here; CategoryCodeString relies on that to return an empty string.
                Return CType(Getter("CategoryCode"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("CategoryCode", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property CategoryCodeString() As String Implements IUserDefinedCourseCategory.CategoryCodeString
            Get
                ' Reads the stored value through Getter rather than through the CategoryCode
                ' property, so an override of CategoryCode in a derived class does not change this
                ' result.
                Dim oCode As ICode = CType(Getter("CategoryCode"), ICode)
                ' Returns an empty string, never Nothing, when no category code is set.
                If oCode Is Nothing Then Return String.Empty Else Return oCode.Code
            End Get
            Set(ByVal Value As String)
                ' The new code is looked up in the list of the current CategoryCode, so
                ' CategoryCode must already hold a code before this setter is used.
                CategoryCode = CategoryCode.List(Value).ToCodeObject
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property AddedBy() As String Implements IUserDefinedCourseCategory.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property AddedOn() As Date Implements IUserDefinedCourseCategory.AddedOn
            Get
                ' If Getter returns Nothing, CDate yields Date's default value of midnight on 1
                ' January of year 1, so an unset AddedOn reads as that date rather than failing.
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property ChangedBy() As String Implements IUserDefinedCourseCategory.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property ChangedOn() As Date Implements IUserDefinedCourseCategory.ChangedOn
            Get
                ' Same conversion as AddedOn: a Nothing value comes back as Date's default rather
                ' than raising an error.
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        <System.ComponentModel.Bindable(True)> Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseCategory.ConcurrencyId
            Get
                ' CLng turns Nothing into 0, so an unset ConcurrencyId reads as 0; a fractional
                ' value would be rounded to the nearest whole number, halves going to the even
                ' one, so 2.5 becomes 2.
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read-only: sub-categories are reached through the schema relationship and receive this
        ''' record's key values. They are not assigned directly.
        ''' </summary>
        <System.ComponentModel.Bindable(True)> Overridable ReadOnly Property UserDefinedCourseSubCategories() As IUserDefinedCourseSubCategories
            Get
                ' There is no matching Setter call, so this collection is only ever read from the
                ' value stored under this name.
                Return CType(Getter("UserDefinedCourseSubCategories"), IUserDefinedCourseSubCategories)
            End Get
        End Property

    End Class
End Namespace
