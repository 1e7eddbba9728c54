' Wraps four SpeakerInfo business-object types in serializable subclasses that forward every
' constructor to their bases. The plural-named SpeakerAppearances and SpeakerCustomers are built
' from organization and organization-unit ids or from a name and a parent object; they run the
' base schema setup and then mark the schema as a database view. The singular SpeakerAppearance
' and SpeakerCustomer are built from a container, a container with a DataRow, or a schema, and
' override nothing.
Imports CALNENIX.API.Core

Namespace SpeakerInfo
  ''' <summary>
  ''' Singular appearance class from the Base namespace, while its plural partner below extends the
  ''' Generated namespace.
  ''' </summary>
  <Serializable()> _
  Public Class SpeakerAppearance
    Inherits CALNENIX.API.Base.SpeakerInfo.SpeakerAppearance
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
  <Serializable()> _
  Public Class SpeakerAppearances
    Inherits CALNENIX.API.Generated.SpeakerInfo.SpeakerAppearances
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
    ''' <summary>
    ''' The base routine has already returned when View is set, so the base call cannot leave a
    ''' different object type in place.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
    End Sub
  End Class

        ''' <summary>
        ''' Singular customer class over a Generated base. Its constructors are pure pass-throughs.
        ''' </summary>
        <Serializable()> _
        Public Class SpeakerCustomer
            Inherits CALNENIX.API.Generated.SpeakerInfo.SpeakerCustomer
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
                MyBase.New(Container)
            End Sub
            ''' <summary>
            ''' Wraps an existing DataRow with a container without checking either, leaving null
            ''' handling to the base.
            ''' </summary>
            Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
                MyBase.New(Container, Row)
            End Sub
            Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
                MyBase.New(Schema)
            End Sub
            Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
        End Class

        ''' <summary>
        ''' Plural customer class, marked as a view in the same way as SpeakerAppearances.
        ''' </summary>
        <Serializable()> _
        Public Class SpeakerCustomers
            Inherits CALNENIX.API.Generated.SpeakerInfo.SpeakerCustomers
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
                MyBase.New(OrgId, OrgUnitId)
            End Sub
            Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
                MyBase.New(Name, ParentObject)
            End Sub
            Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub
            Protected Overrides Sub InitializeSchema()
                MyBase.InitializeSchema()
                Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
            End Sub
        End Class
End Namespace
