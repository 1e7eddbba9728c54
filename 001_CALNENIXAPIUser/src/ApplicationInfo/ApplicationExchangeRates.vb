' Exposes ApplicationExchangeRates and ApplicationExchangeRate as thin subclasses of the
' CALNENIX.API.Base classes of the same names. Each constructor forwards unchanged. The
' collection's InitializeSchema runs the base schema setup and then assigns DatabaseObjectType on
' that schema.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base

Namespace ApplicationInfo
    ''' <summary>
    ''' The Serializable mark is restated because it does not pass to derived classes.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationExchangeRates
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationExchangeRates

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic constructors are not inherited, so each base overload appears here.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal OrgId As System.String, ByVal OrgUnitId As System.String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' The runtime invokes this signature for ISerializable deserialization, and the base
        ''' restores state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' This runs after base setup so the assigned value stays. CType(0, DatabaseObjectTypeEnum)
        ''' selects the member whose underlying value is 0.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The rate item. It forwards its five constructors to the base class.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationExchangeRate
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationExchangeRate

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)

            MyBase.New(Container)

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)

            MyBase.New(Container, Row)

        End Sub

        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

    End Class

End Namespace
