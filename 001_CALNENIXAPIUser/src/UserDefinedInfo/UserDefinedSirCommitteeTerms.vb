' Defines the item type for IUserDefinedSirCommitteeTerms, which adds no state or logic of its
' own. Each constructor only forwards to BusinessObject, and UserDefinedSirCommitteeTermes
' resolves its items through this interface.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    <Serializable()>
    Public Class UserDefinedSirCommitteeTerms
        Inherits BusinessObject
        Implements IUserDefinedSirCommitteeTerms

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing in place of a DataRow, unlike the overload below that supplies one.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection,
                ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' Constructors - For Serialization
        Public Sub New(ByVal info As SerializationInfo,
                ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Persistence-Specific Code"

#End Region

    End Class

End Namespace
