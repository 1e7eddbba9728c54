' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.CommitteeInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.CommitteeInfo

    Public Interface ICommitteeMember
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property BeginDate As Date
        Property CommitteeMasterCustomer As String
        Property CommitteeSubCustomer As Integer
        Property EndDate As Date
        Property MemberMasterCustomer As String
        Property MemberSubCustomer As Integer
        Property ParticipationStatusCodeString As String
        Property PositionCodeString As String
        Property PositionSubcodeString As String
        Property RepresentingMasterCustomer As String
        Property RepresentingSubCustomer As Integer
        Property VotingStatusCodeString As String
    End Interface

    Public Interface ICommitteeMembers
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function AddNew() As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember
        Function First() As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.CommitteeInfo

    Partial Public Class CommitteeMember
        Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember
        Private Property ICommitteeMember_BeginDate As Date Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.BeginDate
            Get
                Return S.Value(Of Date)(Me, "BeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "BeginDate", value)
            End Set
        End Property
        Private Property ICommitteeMember_CommitteeMasterCustomer As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.CommitteeMasterCustomer
            Get
                Return S.Value(Of String)(Me, "CommitteeMasterCustomer")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CommitteeMasterCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_CommitteeSubCustomer As Integer Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.CommitteeSubCustomer
            Get
                Return S.Value(Of Integer)(Me, "CommitteeSubCustomer")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "CommitteeSubCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_EndDate As Date Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.EndDate
            Get
                Return S.Value(Of Date)(Me, "EndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EndDate", value)
            End Set
        End Property
        Private Property ICommitteeMember_MemberMasterCustomer As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.MemberMasterCustomer
            Get
                Return S.Value(Of String)(Me, "MemberMasterCustomer")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MemberMasterCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_MemberSubCustomer As Integer Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.MemberSubCustomer
            Get
                Return S.Value(Of Integer)(Me, "MemberSubCustomer")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MemberSubCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_ParticipationStatusCodeString As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.ParticipationStatusCodeString
            Get
                Return S.Value(Of String)(Me, "ParticipationStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ParticipationStatusCodeString", value)
            End Set
        End Property
        Private Property ICommitteeMember_PositionCodeString As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.PositionCodeString
            Get
                Return S.Value(Of String)(Me, "PositionCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PositionCodeString", value)
            End Set
        End Property
        Private Property ICommitteeMember_PositionSubcodeString As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.PositionSubcodeString
            Get
                Return S.Value(Of String)(Me, "PositionSubcodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PositionSubcodeString", value)
            End Set
        End Property
        Private Property ICommitteeMember_RepresentingMasterCustomer As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.RepresentingMasterCustomer
            Get
                Return S.Value(Of String)(Me, "RepresentingMasterCustomer")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RepresentingMasterCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_RepresentingSubCustomer As Integer Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.RepresentingSubCustomer
            Get
                Return S.Value(Of Integer)(Me, "RepresentingSubCustomer")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "RepresentingSubCustomer", value)
            End Set
        End Property
        Private Property ICommitteeMember_VotingStatusCodeString As String Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMember.VotingStatusCodeString
            Get
                Return S.Value(Of String)(Me, "VotingStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "VotingStatusCodeString", value)
            End Set
        End Property
    End Class

    Partial Public Class CommitteeMembers
        Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMembers
        Private ReadOnly Property ICommitteeMembers_Item(ByVal index As Integer) As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMembers.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CommitteeInfo.ICommitteeMember)
            End Get
        End Property
        Private ReadOnly Property ICommitteeMembers_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMembers.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function ICommitteeMembers_AddNew() As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMembers.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CommitteeInfo.ICommitteeMember)
        End Function
        Private Function ICommitteeMembers_First() As Global.CALNENIX.API.CommitteeInfo.ICommitteeMember Implements Global.CALNENIX.API.CommitteeInfo.ICommitteeMembers.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CommitteeInfo.ICommitteeMember)
        End Function
    End Class

End Namespace
