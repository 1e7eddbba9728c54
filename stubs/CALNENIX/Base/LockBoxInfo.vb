' Stand-in: the platform's base business classes of LockBoxInfo that the user layer inherits
' (constructors only here; other members in Partial files).

Namespace CALNENIX.API.Base.LockBoxInfo

    <Serializable()>
    Partial Public Class LockBoxHoldingDetail
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxHoldingDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class LockBoxHoldingDetails
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxHoldingDetails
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
    End Class

    <Serializable()>
    Partial Public Class LockBoxMap
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMap
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class LockBoxMapDetail
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMapDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class LockBoxMapMaster
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMapMaster
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class LockBoxMapReceiptType
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMapReceiptType
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class LockBoxParameter
        Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxParameter
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Namespace
