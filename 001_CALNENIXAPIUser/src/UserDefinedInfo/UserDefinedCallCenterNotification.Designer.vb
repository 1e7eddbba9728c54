Namespace UserDefinedInfo
<Global.System.Serializable()> _
Public Class UserDefinedCallCenterNotification
    Inherits CALNENIX.API.Core.BusinessObject
    Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As Global.System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Object Implementation "

    Public Overridable Property [TopicCode]() As CALNENIX.API.Core.ICode Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.TopicCode
        Get
            Return CType(Getter("TopicCode"), CALNENIX.API.Core.ICode)
        End Get
        Set(value As CALNENIX.API.Core.ICode)
            Setter("TopicCode", value)
        End Set
    End Property

    Public Overridable Property [TopicCodeString]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.TopicCodeString
        Get
            Dim objCode As CALNENIX.API.Core.ICode = CType(Getter("TopicCode"), CALNENIX.API.Core.ICode)
            If objCode Is Nothing Then Return String.Empty
            Return objCode.Code
        End Get
        Set(value As String)
            Me.TopicCode = Me.TopicCode.List(value).ToCodeObject
        End Set
    End Property

    Public Overridable Property [TopicSubcode]() As CALNENIX.API.Core.ICode Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.TopicSubcode
        Get
            Return CType(Getter("TopicSubcode"), CALNENIX.API.Core.ICode)
        End Get
        Set(value As CALNENIX.API.Core.ICode)
            Setter("TopicSubcode", value)
        End Set
    End Property

    Public Overridable Property [TopicSubcodeString]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.TopicSubcodeString
        Get
            Dim objCode As CALNENIX.API.Core.ICode = CType(Getter("TopicSubcode"), CALNENIX.API.Core.ICode)
            If objCode Is Nothing Then Return String.Empty
            Return objCode.Code
        End Get
        Set(value As String)
            Me.TopicSubcode = Me.TopicSubcode.List(value).ToCodeObject
        End Set
    End Property

    Public Overridable Property [UserId]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.UserId
        Get
            Return CType(Getter("UserId"), String)
        End Get
        Set(value As String)
            Setter("UserId", value)
        End Set
    End Property

    Public Overridable Property [ActiveFlag]() As Boolean Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.ActiveFlag
        Get
            Return CType(Getter("ActiveFlag"), Boolean)
        End Get
        Set(value As Boolean)
            Setter("ActiveFlag", value)
        End Set
    End Property

    Public Overridable Property [AddedBy]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(value As String)
            Setter("AddedBy", value)
        End Set
    End Property

    Public Overridable Property [AddedOn]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(value As Date)
            Setter("AddedOn", value)
        End Set
    End Property

    Public Overridable Property [ChangedBy]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(value As String)
            Setter("ChangedBy", value)
        End Set
    End Property

    Public Overridable Property [ChangedOn]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(value As Date)
            Setter("ChangedOn", value)
        End Set
    End Property

    Public Overridable Property [ConcurrencyId]() As Long Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCallCenterNotification.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(value As Long)
            Setter("ConcurrencyId", value)
        End Set
    End Property

#End Region

End Class
End Namespace
