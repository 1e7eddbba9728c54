' Declares serializable lookup-master collection and item classes over the Generated and Base
' layers respectively, each redeclaring the base constructors because Visual Basic does not
' inherit them. Arguments are forwarded in order and nothing is stored locally. After the base
' schema setup, the collection's InitializeSchema sets DatabaseObjectType to None so that value
' takes precedence.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
    Public Class ApplicationSfLookupMasters
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationSfLookupMasters

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <summary>
        ''' Formatters using ISerializable call this constructor to rebuild the collection; info and
        ''' context go to the base unchanged.
        ''' </summary>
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
        Public Class ApplicationSfLookupMaster
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationSfLookupMaster
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' The row is forwarded with its container; this class never reads it.
        ''' </summary>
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
