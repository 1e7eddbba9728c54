' Stand-in: platform settings, names and file storage that the data services call. Settings are the
' host's appSettings; runtime switches are "CALNENIX.<name>"; stored files go below the folder that
' "CALNENIX.FileStore" names, one folder per resource type.
Imports System.Configuration

Namespace CALNENIX.API.Core

    ''' <summary>Runtime switches (appSettings "CALNENIX.&lt;name&gt;": true/1/Y).</summary>
    Public Class ApplicationRuntimeParameters
        Private Shared Function Flag(ByVal name As String) As Boolean
            Dim v As String = ConfigurationManager.AppSettings("CALNENIX." & name)
            Return v IsNot Nothing AndAlso (v.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse v = "1" OrElse v.Equals("Y", StringComparison.OrdinalIgnoreCase))
        End Function
        Public ReadOnly Property UseBPAAudit As Boolean
            Get
                Return Flag("UseBPAAudit")
            End Get
        End Property
        Public ReadOnly Property MultipleConcurrentEmployers As Boolean
            Get
                Return Flag("MultipleConcurrentEmployers")
            End Get
        End Property
        Public ReadOnly Property CommitteeMemberRepresentsEmployer As Boolean
            Get
                Return Flag("CommitteeMemberRepresentsEmployer")
            End Get
        End Property
    End Class

End Namespace

Namespace CALNENIX.Configuration

    Public NotInheritable Class Settings
        Private Sub New()
        End Sub
        ''' <summary>The appSetting of this name (Nothing when there is none).</summary>
        Public Shared Function GetValue(ByVal name As String) As Object
            Return ConfigurationManager.AppSettings(name)
        End Function
    End Class

End Namespace

Namespace CALNENIX

    ''' <summary>Names of collections, as the registry knows them.</summary>
    Public NotInheritable Class CollectionNames
        Public NotInheritable Class CustomerInfo
            Public Const Customers As String = "Customers"
        End Class
    End Class

    ''' <summary>Names of business-object properties.</summary>
    Public NotInheritable Class PropertyNames
        Public NotInheritable Class CustomerInfo
            Public NotInheritable Class Customer
                Public Const MasterCustomerId As String = "MasterCustomerId"
                Public Const SubCustomerId As String = "SubCustomerId"
            End Class
        End Class
    End Class

End Namespace

Namespace CALNENIX.Server.BusinessMessages.FileUploadDownload

    Public Enum UploadResourceType
        RemoteImageFile
        MembershipImage
    End Enum

End Namespace

Namespace CALNENIX.ThirdPartyInterfaces

    ''' <summary>File store stand-in: files live in "&lt;CALNENIX.FileStore&gt;/&lt;resource type&gt;/&lt;name&gt;".</summary>
    Public NotInheritable Class FileOperation
        Private Sub New()
        End Sub
        Private Shared Function PathOf(ByVal type As Server.BusinessMessages.FileUploadDownload.UploadResourceType, ByVal name As String) As String
            Dim root As String = ConfigurationManager.AppSettings("CALNENIX.FileStore")
            If String.IsNullOrEmpty(root) Then Throw New InvalidOperationException("The appSetting CALNENIX.FileStore names no folder for files.")
            Return root.TrimEnd("/"c) & "/" & type.ToString() & "/" & name
        End Function
        Public Shared Function ResourceFileExist(ByVal type As Server.BusinessMessages.FileUploadDownload.UploadResourceType, ByVal name As String, ByRef location As String) As Boolean
            location = PathOf(type, name)
            Return IO.File.Exists(location)
        End Function
        Public Shared Sub DeleteFile(ByVal type As Server.BusinessMessages.FileUploadDownload.UploadResourceType, ByVal name As String)
            Dim p As String = PathOf(type, name)
            If IO.File.Exists(p) Then IO.File.Delete(p)
        End Sub
        Public Shared Function UploadFileAsBytes(ByVal type As Server.BusinessMessages.FileUploadDownload.UploadResourceType, ByVal data As Byte(), ByVal name As String, ByVal folder As String, ByVal overwrite As Boolean) As Boolean
            Dim p As String = PathOf(type, If(String.IsNullOrEmpty(folder), name, folder.Trim("/"c) & "/" & name))
            If IO.File.Exists(p) AndAlso Not overwrite Then Return False
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(p))
            IO.File.WriteAllBytes(p, data)
            Return True
        End Function
    End Class

End Namespace

Namespace CALNENIX.API.Base.AccountingInfo

    ''' <summary>A receipt's card payment was charged back after settlement.</summary>
    ''' <summary>The card processor declined a receipt's card.</summary>
    <Serializable()> Public Class CreditCardAuthorizationFailedIssue
        Inherits Global.CALNENIX.API.Core.Validation.Issue
        Public Sub New(ByVal message As String)
            MyBase.New("CreditCardAuthorizationFailedIssue", message, Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Error)
        End Sub
    End Class

    <Serializable()> Public Class ChargeBackSettledCreditCardReceiptIssue
        Inherits Global.CALNENIX.API.Core.Validation.Issue
        Public Sub New(ByVal key As String, ByVal message As String)
            MyBase.New(key, message, Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Error)
        End Sub
    End Class

End Namespace

Namespace CALNENIX.API.CustomerInfo

    ''' <summary>Names the customer layer registers.</summary>
    Public NotInheritable Class CustomerInfoApIStrings
        Public Const APIString_Customers As String = "Customers"
        Public Const APIString_CustomerAuditDefaults As String = "CustomerAuditDefaults"
    End Class

    Public NotInheritable Class CustomerAuditFields
        Public Const MasterCustomerId As String = "MasterCustomerId"
        Public Const SubCustomerId As String = "SubCustomerId"
    End Class

End Namespace

Namespace CALNENIX.API.WebInfo

    Public NotInheritable Class BusinessObjects
        Public Const WebShoppingCartItems As String = "WebShoppingCartItems"
    End Class

    Public NotInheritable Class TMARSubsystemCode
        Public Const MeetingSubsystemCode As String = "MTG"
    End Class

End Namespace

Namespace CALNENIX

    ''' <summary>The cache loader stand-in: a cache item needs a refresh when its monitored file
    ''' ("&lt;Caching.MonitoredBaseFolder.Value&gt;/&lt;key&gt;.cache") was written after the loader last saw it.</summary>
    Public NotInheritable Class CacheLoader
        Private Sub New()
        End Sub
        Private Shared ReadOnly _seen As New Dictionary(Of String, Date)(StringComparer.OrdinalIgnoreCase)

        Private Shared Function GetCacheItemRefreshRequiredStatus(ByVal key As String) As Boolean
            Dim folder As String = ConfigurationManager.AppSettings("Caching.MonitoredBaseFolder.Value")
            If String.IsNullOrEmpty(folder) OrElse String.IsNullOrEmpty(key) Then Return False
            Dim file As String = folder.TrimEnd("/"c) & "/" & key & ".cache"
            If Not IO.File.Exists(file) Then Return False
            Dim written As Date = IO.File.GetLastWriteTimeUtc(file)
            SyncLock _seen
                Dim last As Date
                Dim known As Boolean = _seen.TryGetValue(key, last)
                _seen(key) = written
                Return Not known OrElse written > last
            End SyncLock
        End Function
    End Class

End Namespace
