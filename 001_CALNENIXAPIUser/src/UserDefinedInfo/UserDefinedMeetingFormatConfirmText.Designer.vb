Namespace UserDefinedInfo
<Global.System.Serializable()> _
Public Class UserDefinedMeetingFormatConfirmText
    Inherits CALNENIX.API.Core.BusinessObject
    Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText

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

    Public Overridable Property [EventFormat]() As CALNENIX.API.Core.ICode Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.EventFormat
        Get
            Return CType(Getter("EventFormat"), CALNENIX.API.Core.ICode)
        End Get
        Set(value As CALNENIX.API.Core.ICode)
            Setter("EventFormat", value)
        End Set
    End Property

    Public Overridable Property [EventFormatString]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.EventFormatString
        Get
            Dim objCode As CALNENIX.API.Core.ICode = CType(Getter("EventFormat"), CALNENIX.API.Core.ICode)
            If objCode Is Nothing Then Return String.Empty
            Return objCode.Code
        End Get
        Set(value As String)
            Me.EventFormat = Me.EventFormat.List(value).ToCodeObject
        End Set
    End Property

    Public Overridable Property [StartDate]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.StartDate
        Get
            Return CType(Getter("StartDate"), Date)
        End Get
        Set(value As Date)
            Setter("StartDate", value)
        End Set
    End Property

    Public Overridable Property [EndDate]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.EndDate
        Get
            Return CType(Getter("EndDate"), Date)
        End Get
        Set(value As Date)
            Setter("EndDate", value)
        End Set
    End Property

    Public Overridable Property [Language]() As CALNENIX.API.Core.ICode Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.Language
        Get
            Return CType(Getter("Language"), CALNENIX.API.Core.ICode)
        End Get
        Set(value As CALNENIX.API.Core.ICode)
            Setter("Language", value)
        End Set
    End Property

    Public Overridable Property [LanguageString]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.LanguageString
        Get
            Dim objCode As CALNENIX.API.Core.ICode = CType(Getter("Language"), CALNENIX.API.Core.ICode)
            If objCode Is Nothing Then Return String.Empty
            Return objCode.Code
        End Get
        Set(value As String)
            Me.Language = Me.Language.List(value).ToCodeObject
        End Set
    End Property

    Public Overridable Property [ConfirmText]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.ConfirmText
        Get
            Return CType(Getter("ConfirmText"), String)
        End Get
        Set(value As String)
            Setter("ConfirmText", value)
        End Set
    End Property

    Public Overridable Property [AddedBy]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(value As String)
            Setter("AddedBy", value)
        End Set
    End Property

    Public Overridable Property [AddedOn]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(value As Date)
            Setter("AddedOn", value)
        End Set
    End Property

    Public Overridable Property [ChangedBy]() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(value As String)
            Setter("ChangedBy", value)
        End Set
    End Property

    Public Overridable Property [ChangedOn]() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(value As Date)
            Setter("ChangedOn", value)
        End Set
    End Property

    Public Overridable Property [ConcurrencyId]() As Long Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMeetingFormatConfirmText.ConcurrencyId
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
