' Extends the customer-certifications collection by appending one user-defined column to the
' schema that the base builds. InitializeSchema first lets the base populate the schema, then adds
' a StringValuePropertyInfo that maps property UserDefinedCertName to column USR_CERT_NAME, the
' same name the CertificationCustomerCertification item reads and writes.
Imports System

Imports CALNENIX.API.Core
Namespace CertificationInfo


    <Serializable()> _
Public Class CertificationCustomerCertifications
        Inherits CALNENIX.API.Base.CertificationInfo.CertificationCustomerCertifications


#Region " Constructors "

        Public Sub New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

#End Region

#Region " Serialization "
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " IInitializeSchema Implementation "

        ''' <summary>
        ''' The base runs first so its property definitions already exist, and the extra column is
        ''' then appended after them to the same PropertyInfoList.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim oSchema As ISchema
            Dim oPropertyInfoList As IPropertyInfoList

            oSchema = Me.Schema
            ' Marks this schema's database object type as Unknown, where Certifications uses
            ' Table.
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Unknown
            oPropertyInfoList = oSchema.PropertyInfoList


            Dim oProp As New StringValuePropertyInfo


#Region " USR_CERT_NAME "


            With oProp
                .Name = "UserDefinedCertName"
                .ColumnName = "USR_CERT_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
                .Caption = "Cert Name"
                .Description = "Cert Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers._Public
                ' Limits values to 50 characters; the column is optional and stored as non-Unicode
                ' text.
                .MaxLength = 50
            End With

            oPropertyInfoList.Add(oProp)

#End Region

        End Sub

#End Region



    End Class

End Namespace
