' Exposes ApplicationCodeSecurities and ApplicationCodeSecurity as thin subclasses of the
' generated classes. Every constructor forwards unchanged to its base. The collection adds an
' InitializeSchema override that lets the base build the schema and then writes DatabaseObjectType
' on it.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated.ApplicationInfo.ApplicationCodeSecurity

Namespace ApplicationInfo
    ''' <summary>
    ''' This class needs its own Serializable mark, because the attribute is not inherited.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCodeSecurities
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationCodeSecurities

#Region " Constructors "

        ''' <summary>
        ''' The base overloads are restated one for one, because Visual Basic constructors do not
        ''' pass to subclasses.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal OrgId As System.String, ByVal OrgUnitId As System.String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' The runtime calls this signature to restore an ISerializable object, and the base reads
        ''' the stored values from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base call precedes the assignment so this DatabaseObjectType is not overwritten. The
        ''' literal 0 cast to DatabaseObjectTypeEnum selects the member with value 0.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The security item type. It only exposes its five base constructors on this class.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCodeSecurity
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationCodeSecurity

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

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

    End Class

End Namespace
