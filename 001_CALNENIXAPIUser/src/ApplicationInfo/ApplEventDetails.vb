' Gives the generated ApplicationEventDetails collection and ApplicationEventDetail item concrete
' subclasses in this namespace. Every constructor passes straight through to the base. The
' collection's InitializeSchema runs the base schema setup first and then sets DatabaseObjectType
' on the resulting schema.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo

Namespace ApplicationInfo

    ''' <summary>
    ''' The Serializable mark is restated because the attribute is not inherited; without it
    ''' serialization of this type would fail.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventDetails
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventDetails

#Region " Constructors "

        ''' <summary>
        ''' These constructors mirror the base overloads one for one, because Visual Basic does not
        ''' carry constructors into derived classes.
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
        ''' The runtime calls this signature to rebuild an ISerializable object from info and
        ''' context, and the base does the actual restore.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' Set after the base call so it is not overwritten. The literal 0 is cast to
        ''' DatabaseObjectTypeEnum, which selects the member with underlying value 0.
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
    ''' The detail item. Each constructor forwards to the generated base, including the
    ''' container-plus-DataRow form used when an item is built from a row.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventDetail
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventDetail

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
