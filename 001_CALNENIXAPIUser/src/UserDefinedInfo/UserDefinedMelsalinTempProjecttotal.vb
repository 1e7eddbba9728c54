' Maps one project-totals record onto typed properties, so callers can read and write prior,
' current and total hour and invoice figures, estimates, audit fields and ids through the
' BusinessObject base. No property keeps a value itself. Each getter asks the base Getter for a
' named field and converts the returned Object with CType, and each setter hands the value to the
' base Setter under the same name. The constructors only forward their arguments to matching base
' constructors, so the base decides whether values come from a DataRow, a schema or serialized
' data. The field names are plain strings, so a misspelled name is not caught at compile time.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
''' <summary>
''' SerializableAttribute is not inherited by derived types, so it has to be declared on this class
''' even if the base has it. The Global prefix makes System resolve from the root namespace rather
''' than from a nested namespace of the same name.
''' </summary>
<Global.System.Serializable()> _
Public Class UserDefinedMelsalinTempProjecttotal
    Inherits BusinessObject
    Implements IUserDefinedMelsalinTempProjecttotal

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Behaves like the two-argument form with no DataRow, and the base decides what an object
        ' without a row holds.
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Forwards an existing DataRow together with the collection that owns it.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub


    ''' <summary>
    ''' This signature is the one the runtime serializer calls when the type implements
    ''' ISerializable. Both arguments go to the base, which restores the state, because this class
    ''' holds no fields of its own.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overridable Property RunId() As String Implements IUserDefinedMelsalinTempProjecttotal.RunId
        Get
            ' If Getter returns Nothing, CType gives Nothing here rather than an empty string.
            Return CType(Getter("RunId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("RunId", Value)
        End Set
    End Property

    Public Overridable Property ProjectPriorHoursBilled() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectPriorHoursBilled
        Get
            ' CType on an Object runs Visual Basic conversion, so a boxed Double or a numeric
            ' String such as "12.5" converts to 12.5. Nothing becomes 0, so a missing value cannot
            ' be told apart from zero, and DBNull.Value raises InvalidCastException.
            Return CType(Getter("ProjectPriorHoursBilled"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' The setter key has to match the getter key exactly, or a value written here would be
            ' read back from a different field.
            Setter("ProjectPriorHoursBilled", Value)
        End Set
    End Property

    Public Overridable Property ProjectPriorRMAHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectPriorRMAHours
        Get
            Return CType(Getter("ProjectPriorRMAHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectPriorRMAHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectPriorInvoiced() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectPriorInvoiced
        Get
            ' Reads its value by the same Getter and CType steps as the hour fields above, with
            ' the same result of 0 when Getter returns Nothing.
            Return CType(Getter("ProjectPriorInvoiced"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectPriorInvoiced", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentHours
        Get
            ' The current-period figures are stored side by side, and nothing in this class checks
            ' that free, RMA and billed hours add up to ProjectCurrentHours.
            Return CType(Getter("ProjectCurrentHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentFreeHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentFreeHours
        Get
            Return CType(Getter("ProjectCurrentFreeHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentFreeHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentRMAHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentRMAHours
        Get
            Return CType(Getter("ProjectCurrentRMAHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentRMAHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentBillHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentBillHours
        Get
            Return CType(Getter("ProjectCurrentBillHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentBillHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentInvoiced() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentInvoiced
        Get
            Return CType(Getter("ProjectCurrentInvoiced"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentInvoiced", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentAdjusted() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentAdjusted
        Get
            ' Returned exactly as stored, and nothing here links it to ProjectCurrentInvoiced or
            ' ProjectCurrentGross.
            Return CType(Getter("ProjectCurrentAdjusted"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentAdjusted", Value)
        End Set
    End Property

    Public Overridable Property ProjectCurrentGross() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectCurrentGross
        Get
            Return CType(Getter("ProjectCurrentGross"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectCurrentGross", Value)
        End Set
    End Property

    Public Overridable Property ProjectTotalBilledHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectTotalBilledHours
        Get
            ' This class never computes totals. For example, with 10 prior billed hours and 5
            ' current billed hours, this field still returns whatever value was written, not 15.
            Return CType(Getter("ProjectTotalBilledHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectTotalBilledHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectTotalRMAHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectTotalRMAHours
        Get
            Return CType(Getter("ProjectTotalRMAHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectTotalRMAHours", Value)
        End Set
    End Property

    Public Overridable Property ProjectTotalInvoiced() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectTotalInvoiced
        Get
            Return CType(Getter("ProjectTotalInvoiced"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectTotalInvoiced", Value)
        End Set
    End Property

    Public Overridable Property ProjectTotalHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.ProjectTotalHours
        Get
            ' Like the other totals, this value comes straight from the stored field with no
            ' summing of the prior and current hours.
            Return CType(Getter("ProjectTotalHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("ProjectTotalHours", Value)
        End Set
    End Property

    Public Overridable Property EstimatedDollars() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.EstimatedDollars
        Get
            ' Estimates are stored beside the actuals, and nothing here compares them or computes
            ' a rate such as dollars per hour.
            Return CType(Getter("EstimatedDollars"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("EstimatedDollars", Value)
        End Set
    End Property

    Public Overridable Property EstimatedHours() As Decimal Implements IUserDefinedMelsalinTempProjecttotal.EstimatedHours
        Get
            Return CType(Getter("EstimatedHours"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Setter("EstimatedHours", Value)
        End Set
    End Property

    ''' <summary>
    ''' Specifies the user name of the person who added the record.
    ''' </summary>
    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinTempProjecttotal.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Specifies the date and time value of when the record was added to the database.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinTempProjecttotal.AddedOn
        Get
            ' If Getter returns Nothing, CType to Date gives Date.MinValue rather than raising an
            ' error, so an unset value looks like a real date.
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Specifies the user name of the person who changed the record.
    ''' </summary>
    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinTempProjecttotal.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Specifies the date and time value of when the record was last changed in the database.
    ''' </summary>
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinTempProjecttotal.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinTempProjecttotal.ConcurrencyId
        Get
            ' Nothing converts to 0. The setter stores the given number as it is, so this class
            ' never increments or checks it.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinTempProjecttotal.ProjectId
        Get
            ' Nothing converts to 0, which a caller cannot tell apart from a stored id of 0.
            Return CType(Getter("ProjectId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ProjectId", Value)
        End Set
    End Property
End Class
End Namespace
