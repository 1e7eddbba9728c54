' Business object for one file-processed exception record. It declares no members, and each
' constructor hands its arguments straight to BusinessObject, which therefore supplies all data
' access and serialization.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared

Namespace UserDefinedInfo
    <Serializable()> Public Class UserDefinedFileprocessedException
        Inherits BusinessObject
        Implements IUserDefinedFileprocessedException

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' Container-only form: the base receives Nothing in place of a data row.
        ''' </summary>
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

        ''' <summary>
        ''' Deserialization constructor, kept because the class is marked Serializable; info and
        ''' context go unchanged to the base.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, _
                       ByVal context As StreamingContext)
            MyBase.New(info, context)

        End Sub

#End Region

    End Class

End Namespace
