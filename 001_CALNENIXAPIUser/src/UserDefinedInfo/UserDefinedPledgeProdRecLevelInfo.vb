' Read-only record of per-product pledge settings: product id, maximum pledge term, minimum and
' maximum amounts, active flag, recognition level and customer type. Each property reads a named
' value through the base Getter and converts it to its declared type. The names match those
' declared in UserDefinedPledgeProdRecLevelInfoList's schema, which maps them to database columns.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
    <Serializable()> Public Class UserDefinedPledgeProdRecLevelInfo
        Inherits BusinessObject
        Implements IUserDefinedPledgeProdRecLevelInfo

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)

        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)

        End Sub

#End Region

#Region "Serialization Constructors"

        Public Sub New(ByVal info As SerializationInfo, _
                       ByVal context As StreamingContext)
            MyBase.New(info, context)

        End Sub

#End Region

#Region "Public Properties"

        'Property declarations

        Public Overridable ReadOnly Property ProductId As Long Implements IUserDefinedPledgeProdRecLevelInfo.ProductId
            Get
                ' ProductId is that schema's key (position 1, column PRODUCT_ID); a Nothing from
                ' Getter converts to 0.
                Return CType(Getter("ProductId"), Long)
            End Get
        End Property


        Public Overridable ReadOnly Property UserDefinedMaxPledgeTerm As Integer Implements IUserDefinedPledgeProdRecLevelInfo.UserDefinedMaxPledgeTerm
            Get
                ' The schema marks this term optional, so if Getter returns Nothing the result is
                ' 0, indistinguishable from a stored 0.
                Return CType(Getter("UserDefinedMaxPledgeTerm"), Integer)
            End Get
        End Property


        Public Overridable ReadOnly Property MinAmount As Decimal Implements IUserDefinedPledgeProdRecLevelInfo.MinAmount
            Get
                ' MinAmount and MaxAmount are read separately; nothing here checks that the
                ' minimum does not exceed the maximum.
                Return CType(Getter("MinAmount"), Decimal)
            End Get
        End Property


        Public Overridable ReadOnly Property MaxAmount As Decimal Implements IUserDefinedPledgeProdRecLevelInfo.MaxAmount
            Get
                Return CType(Getter("MaxAmount"), Decimal)
            End Get
        End Property


        Public Overridable ReadOnly Property ActiveFlag As Boolean Implements IUserDefinedPledgeProdRecLevelInfo.ActiveFlag
            Get
                ' Required in the schema, with default False.
                Return CType(Getter("ActiveFlag"), Boolean)
            End Get
        End Property


        Public Overridable ReadOnly Property RecognitionLevelCode As String Implements IUserDefinedPledgeProdRecLevelInfo.RecognitionLevelCode
            Get
                Return CType(Getter("RecognitionLevelCode"), String)
            End Get
        End Property


        Public Overridable ReadOnly Property CustomerTypeCode As String Implements IUserDefinedPledgeProdRecLevelInfo.CustomerTypeCode
            Get
                Return CType(Getter("CustomerTypeCode"), String)
            End Get
        End Property

#End Region

    End Class
End Namespace
