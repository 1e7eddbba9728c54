' Declares a list and a record class for skipped records, both derived from the classes with the
' same names in CALNENIX.API.Generated.SubscriptionInfo. Each constructor forwards its arguments
' unchanged to the base, so the generated bases provide the properties, loading and validation.
' The one override on the list runs the base schema setup and then sets DatabaseObjectType to
' None. The Xml and Runtime serialization imports and the SharedConverter alias are not used by
' any statement in these classes.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.Validation
Imports CALNENIX.API.Base.Data
Imports SharedConverter = CALNENIX.API.Base.Converters.SharedConstants.Converters
Imports CALNENIX.API.User.SubscriptionInfo

Namespace SubscriptionInfo

    ''' <summary>
    ''' The list can be constructed empty, by organization and unit ids, named under a parent
    ''' object, or from serialized data.
    ''' </summary>
    <Serializable()> Public Class SUB671SkippedRecordsList
        Inherits CALNENIX.API.Generated.SubscriptionInfo.SUB671SkippedRecordsList


#Region "Constructors"

        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


#End Region

#Region " InitializeSchema "

        ''' <summary>
        ''' this interface does not reference a database object.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub InitializeSchema()
            ' The inherited setup runs before the assignment, so None is the DatabaseObjectType
            ' left when setup finishes.
            MyBase.InitializeSchema()
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.None
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' PBLD-1877
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> Public Class SUB671SkippedRecords
        Inherits CALNENIX.API.Generated.SubscriptionInfo.SUB671SkippedRecords

#Region "Constructors"

        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.new(Container)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow as a skipped-record item that belongs to the given container.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.new(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.new(Schema)
        End Sub

        ''' <summary>
        ''' This serialization constructor is declared explicitly because subclasses in VB do not
        ''' get their base's constructors.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
End Namespace
