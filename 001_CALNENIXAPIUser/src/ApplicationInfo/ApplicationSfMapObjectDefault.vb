' Declares ApplicationSfMapObjectDefaults, a serializable collection over the Generated layer, and
' ApplicationSfMapObjectDefault, its item over the Base layer; both forward every constructor to
' the base. The collection's InitializeSchema calls the base first and only then sets
' DatabaseObjectType to None, so None wins over any base value.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
    Public Class ApplicationSfMapObjectDefaults
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationSfMapObjectDefaults

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <summary>
        ''' The parent is typed as IBusinessObject and is forwarded without checks along with the
        ''' name.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With
        End Sub

    End Class

    <Serializable()> _
      Public Class ApplicationSfMapObjectDefault
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationSfMapObjectDefault

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The owning collection is given only to the base; the subclass keeps no reference of its
        ''' own.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace
