' Defines ApplicationGdprDataColumns over its generated base with item-style constructors
' (container, container plus DataRow, schema, serialized data), each forwarded unchanged.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' The class restates Serializable because the attribute is not inherited from the base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprDataColumns
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprDataColumns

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

        ''' <summary>
        ''' The runtime calls this signature to deserialize an ISerializable object.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

    End Class

End Namespace
