' Extends the base customer-certification business object with a string property,
' UserDefinedCertName, stored under that name through the base Getter and Setter. Each constructor
' forwards unchanged to the base, covering an empty object, membership in a collection, loading
' from a data row, a given schema and deserialization.
Imports System
Imports System.Data

Imports CALNENIX.API.Core
Namespace CertificationInfo

    <Serializable()> _
    Public Class CertificationCustomerCertification
        Inherits CALNENIX.API.Base.CertificationInfo.CertificationCustomerCertification


#Region " Constructors "

        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

#End Region

#Region " Serialization "
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Public Properties "


        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property UserDefinedCertName() As String
            Get
                Return CType(Getter("UserDefinedCertName"), String)
            End Get
            Set(ByVal Value As String)
                ' This name must match the Name added in
                ' CertificationCustomerCertifications.InitializeSchema, which maps it to column
                ' USR_CERT_NAME with a 50-character limit.
                Setter("UserDefinedCertName", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
