' Each instance is one read-only row of a customer search view, with thirteen string or integer
' values and no setters. Each property asks the inherited Getter for a value by name and converts
' it with CType to its declared type. Those names must match the Name values that the collection
' in UserDefinedObnoraViewCrmsearchscreens.vb registers in InitializeSchema, so renaming a
' property means renaming its schema entry as well. The constructors add nothing of their own and
' hand everything to BusinessObject.
Imports System.Data.SqlTypes
Imports System.Data
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports Microsoft.VisualBasic

Imports CALNENIX.Enumerations
Imports CALNENIX.Utility
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Database

Namespace UserDefinedInfo
    ''' <summary>
    ''' Serializable, together with the SerializationInfo constructor below, lets instances be
    ''' written out and rebuilt with the base class's stored state.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewCrmsearchscreen
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewCrmsearchscreen

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Nothing is cast to DataRow so that the call binds to the base constructor that takes
            ' a container and a row, creating an item that has no backing row yet.
            MyBase.New(Container, CType(Nothing, DataRow))
        End Sub

        ''' <summary>
        ''' The collection uses this form to wrap a row it already holds, so the item reads its
        ''' values from that row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization calls this constructor and passes the saved state straight to
        ''' BusinessObject.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#Region " Public Properties "

        Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewCrmsearchscreen.MasterCustomerId
            Get
                ' The key "MasterCustomerId" is the schema Name, not the column name
                ' MASTER_CUSTOMER_ID; Getter is looked up by the former.
                Return CType(Getter("MasterCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property SubcustomerId() As Int32 Implements IUserDefinedObnoraViewCrmsearchscreen.SubcustomerId
            Get
                ' If Getter returns Nothing, CType to Int32 yields 0, which is also the schema
                ' default for this value.
                Return CType(Getter("SubcustomerId"), Int32)
            End Get
        End Property

        Public Overridable ReadOnly Property LabelName() As String Implements IUserDefinedObnoraViewCrmsearchscreen.LabelName
            Get
                Return CType(Getter("LabelName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property RecordType() As String Implements IUserDefinedObnoraViewCrmsearchscreen.RecordType
            Get
                Return CType(Getter("RecordType"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property EmployerCustomerId() As String Implements IUserDefinedObnoraViewCrmsearchscreen.EmployerCustomerId
            Get
                Return CType(Getter("EmployerCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property EmployerName() As String Implements IUserDefinedObnoraViewCrmsearchscreen.EmployerName
            Get
                Return CType(Getter("EmployerName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Subsidiary() As String Implements IUserDefinedObnoraViewCrmsearchscreen.Subsidiary
            Get
                Return CType(Getter("Subsidiary"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property City() As String Implements IUserDefinedObnoraViewCrmsearchscreen.City
            Get
                Return CType(Getter("City"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property State() As String Implements IUserDefinedObnoraViewCrmsearchscreen.State
            Get
                Return CType(Getter("State"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CountryCode() As String Implements IUserDefinedObnoraViewCrmsearchscreen.CountryCode
            Get
                Return CType(Getter("CountryCode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PostalCode() As String Implements IUserDefinedObnoraViewCrmsearchscreen.PostalCode
            Get
                Return CType(Getter("PostalCode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Member() As String Implements IUserDefinedObnoraViewCrmsearchscreen.Member
            Get
                Return CType(Getter("Member"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property Email() As String Implements IUserDefinedObnoraViewCrmsearchscreen.Email
            Get
                Return CType(Getter("Email"), String)
            End Get
        End Property

#End Region

    End Class
End Namespace
