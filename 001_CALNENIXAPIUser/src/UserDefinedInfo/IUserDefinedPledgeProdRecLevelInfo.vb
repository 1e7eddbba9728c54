' Exposes read-only pledge product values keyed by a Long ProductId, which is the same type
' IUserDefinedPledgeProdRecLevelInfoList.Fill takes.
Imports CALNENIX.API.Core
Namespace UserDefinedInfo

    Public Interface IUserDefinedPledgeProdRecLevelInfo
        Inherits IBusinessObject

#Region " User-Defined Code "
#End Region

        ReadOnly Property ProductId As Long
        ReadOnly Property UserDefinedMaxPledgeTerm As Integer
        ''' <summary>
        ''' MinAmount and MaxAmount are Decimal, so their amounts avoid binary floating-point
        ''' rounding.
        ''' </summary>
        ReadOnly Property MinAmount As Decimal
        ReadOnly Property MaxAmount As Decimal
        ReadOnly Property ActiveFlag As Boolean
        ReadOnly Property RecognitionLevelCode As String
        ReadOnly Property CustomerTypeCode As String
    End Interface

End Namespace
