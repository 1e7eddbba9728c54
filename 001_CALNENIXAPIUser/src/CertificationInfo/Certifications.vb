' Extends the certifications collection by adding one user-defined column to the schema its base
' builds. InitializeSchema lets the base populate the schema, sets the object type to Table, and
' appends a property mapping UserDefinedWebUrl to column USR_WEB_URL, the key the Certification
' item passes to Getter and Setter.
Imports System

Imports CALNENIX.API.Core
Namespace CertificationInfo


    <Serializable()> _
Public Class Certifications
        Inherits CALNENIX.API.Base.CertificationInfo.Certifications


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

        Protected Overrides Sub InitializeSchema()
            ' This call must come before the additions below, so the base definitions are in place
            ' and the new property joins the schema the base has already filled.
            MyBase.InitializeSchema()
            Dim oSchema As ISchema
            Dim oPropertyInfoList As IPropertyInfoList

            oSchema = Me.Schema
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            oPropertyInfoList = oSchema.PropertyInfoList


            Dim oProp As New StringValuePropertyInfo


#Region " USR_WEB_URL "


            With oProp
                .Name = "UserDefinedWebUrl"
                .ColumnName = "USR_WEB_URL"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
                .Caption = "Web Url"
                .Description = "Web Url"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers._Public
                ' Allows up to 150 characters, three times the 50 used for USR_CERT_NAME; the
                ' column is optional and non-Unicode.
                .MaxLength = 150
            End With

            oPropertyInfoList.Add(oProp)

#End Region

        End Sub

#End Region



    End Class

End Namespace
