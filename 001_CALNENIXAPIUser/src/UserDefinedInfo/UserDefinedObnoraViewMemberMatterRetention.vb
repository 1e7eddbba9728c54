' Wraps one row of the USR_OBNORA_VW_MemberMatterRetention view as a read-only business object
' exposed through IUserDefinedObnoraViewMembermatterretention. Every constructor only forwards its
' arguments to CALNENIX.API.Core.BusinessObject, so the row, container and schema handling all
' live in the base class. Each property reads its value with Getter, keyed by the same property
' name that the companion collection registers in its schema, and converts it with CType. Nothing
' here writes a value back.
Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewMembermatterretention
	Inherits CALNENIX.API.Core.BusinessObject
	Implements IUserDefinedObnoraViewMembermatterretention

    #Region "Constructors"

    Public Sub New()
        MyBase.new
    End Sub

    ''' <summary>
    ''' Creates an item that belongs to a collection but has no row yet, by passing Nothing as the
    ''' row to the base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)

        MyBase.New(Container, Nothing)

	End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)

        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)

        MyBase.new(Schema)

    End Sub

    ''' <summary>
    ''' Lets the serialization runtime rebuild the object, which the class needs because it is
    ''' marked Serializable.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

		MyBase.new(info, context)

	End Sub
    #End Region

    #Region " Interface Getters/Setters "

    ''' <summary>
    ''' Every key passed to Getter must match a Name set in the collection's InitializeSchema;
    ''' renaming a property on only one side breaks the lookup.
    ''' </summary>
    Public Overridable ReadOnly Property MatterId() As Long Implements IUserDefinedObnoraViewMembermatterretention.MatterId
        Get
            ' If Getter yields Nothing, CType turns it into the type's default: 0 here,
            ' Date.MinValue for the dates, False for LitigationHold; ServiceCode stays Nothing.
            Return CType(Getter("MatterId"), Long)
        End Get
    End Property
    Public Overridable ReadOnly Property ServiceCode() As String Implements IUserDefinedObnoraViewMembermatterretention.ServiceCode
        Get
            Return CType(Getter("ServiceCode"), String)
        End Get
    End Property
    Public Overridable ReadOnly Property DateOpened() As Date Implements IUserDefinedObnoraViewMembermatterretention.DateOpened
        Get
            Return CType(Getter("DateOpened"), Date)
        End Get
    End Property
    Public Overridable ReadOnly Property DateClosed() As Date Implements IUserDefinedObnoraViewMembermatterretention.DateClosed
        Get
            Return CType(Getter("DateClosed"), Date)
        End Get
    End Property
    Public Overridable ReadOnly Property RetentionYears() As Integer Implements IUserDefinedObnoraViewMembermatterretention.RetentionYears
        Get
            Return CType(Getter("RetentionYears"), Integer)
        End Get
    End Property
    Public Overridable ReadOnly Property DocumentDeleteDate() As Date Implements IUserDefinedObnoraViewMembermatterretention.DocumentDeleteDate
        Get
            Return CType(Getter("DocumentDeleteDate"), Date)
        End Get
    End Property
    Public Overridable ReadOnly Property LitigationHold() As Boolean Implements IUserDefinedObnoraViewMembermatterretention.LitigationHold
        Get
            Return CType(Getter("LitigationHold"), Boolean)
        End Get
    End Property
    #End Region


End Class
End Namespace
