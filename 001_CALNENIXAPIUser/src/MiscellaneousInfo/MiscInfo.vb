Imports System.Data
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Imports Generated = CALNENIX.API.Generated
Imports Base = CALNENIX.API.Base
Imports Core = CALNENIX.API.Core
Imports [Shared] = CALNENIX.Shared



Namespace MiscellaneousInfo

    ''' <summary>
    '''    Control Class for Virtual List of ExcludeTab. 
    ''' </summary>
    <Serializable()> _
    Public Class ExcludeTabs
        Inherits Generated.MiscellaneousInfo.ExcludeTabs

        ''' <exclude/>
        Public Sub New()
            ' This is kept explicit because the other overloads would otherwise remove the
            ' parameterless constructor.
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Deserialization needs this signature declared on ExcludeTabs itself, because
            ' constructors are not inherited.
            MyBase.New(info, context)
        End Sub
        ''' <exclude/>
        ''' <remarks>
        ''' Overridable. Initializes the schema for the objects, overriding the 
        ''' function of the same name found in the base class object
        ''' that this object is inheritting from.
        ''' </remarks>
        Protected Overrides Sub InitializeSchema()
            ' Must run before the GroupBy assignment below, which base initialization could
            ' otherwise reset.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            ' The assignment must reach the schema object returned by Me.Schema. The local
            ' variable only shortens the reference.
            _Schema = Me.Schema

            'Setting the DatabaseObjectType property to GroupBy
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub

    End Class

    ''' <summary>
    ''' Data Class for Tabs.
    ''' </summary>
    <Serializable()> _
    Public Class ExcludeTab
      Inherits Generated.MiscellaneousInfo.ExcludeTab

      ''' <exclude/>
      Public Sub New()
          MyBase.New()
      End Sub
      ''' <exclude/>
      Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
          MyBase.New(Container)
      End Sub
      ''' <exclude/>
      Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
          MyBase.New(Container, Row)
      End Sub

      ''' <exclude/>
      Public Sub New(ByVal Schema As Core.ISchema)
          MyBase.New(Schema)
      End Sub
      ''' <exclude/>
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          ' Required so that a single ExcludeTab can be deserialized.
          MyBase.New(info, context)
      End Sub

    End Class

End Namespace
