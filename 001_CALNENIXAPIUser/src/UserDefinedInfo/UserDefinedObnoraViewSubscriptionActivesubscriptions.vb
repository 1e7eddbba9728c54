' Represents a single row of the subscription view as eleven read-only typed properties. It is
' created by the collection's CreateNew, or directly from a container, a container plus DataRow, a
' schema or serialized data. Each getter passes its property name to the base Getter, so that
' string must match the Name registered in the collection's InitializeSchema exactly. Renaming a
' property there without changing the string here breaks the lookup.
Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core.Schema
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewSubscriptionActivesubscriptions
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions

#Region " Class Construction "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Attaches the item to its container without a DataRow, so no row values are present yet.
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' The DataRow supplies the column values that the getters read.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the item from a schema alone, with no container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization constructor, kept so the Serializable attribute can rebuild instances.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Properties "

    Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.MasterCustomerId
        Get
            ' Every getter follows this same pattern; the string is the schema property Name, not
            ' the view column name such as MASTER_CUSTOMER_ID.
            Return Getter("MasterCustomerId")
        End Get
    End Property

    Public Overridable ReadOnly Property SubcustomerId() As Decimal Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.SubcustomerId
        Get
            ' The value is returned as Decimal to match the DecimalValuePropertyInfo that the
            ' collection registers for SubcustomerId.
            Return Getter("SubcustomerId")
        End Get
    End Property

    Public Overridable ReadOnly Property LabelName() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.LabelName
        Get
            Return Getter("LabelName")
        End Get
    End Property

    Public Overridable ReadOnly Property Source() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.Source
        Get
            Return Getter("Source")
        End Get
    End Property

    Public Overridable ReadOnly Property OrderNumber() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.OrderNumber
        Get
            Return Getter("OrderNumber")
        End Get
    End Property

    Public Overridable ReadOnly Property OrderDate() As Date Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.OrderDate
        Get
            Return Getter("OrderDate")
        End Get
    End Property

    Public Overridable ReadOnly Property BeginDate() As Date Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.BeginDate
        Get
            ' BeginDate and EndDate are registered as not required, unlike OrderDate, yet these
            ' properties still return Date.
            Return Getter("BeginDate")
        End Get
    End Property

    Public Overridable ReadOnly Property EndDate() As Date Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.EndDate
        Get
            Return Getter("EndDate")
        End Get
    End Property

    Public Overridable ReadOnly Property State() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.State
        Get
            Return Getter("State")
        End Get
    End Property

    Public Overridable ReadOnly Property Language() As String Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.Language
        Get
            Return Getter("Language")
        End Get
    End Property

    ''' <summary>
    ''' Quantity is the only numeric property that is not part of the key; it uses the same decimal
    ''' default and bounds as SubcustomerId.
    ''' </summary>
    Public Overridable ReadOnly Property Quantity() As Decimal Implements IUserDefinedObnoraViewSubscriptionActivesubscriptions.Quantity
        Get
            Return Getter("Quantity")
        End Get
    End Property

#End Region

End Class
End Namespace
