' Stand-in: smaller platform types the data services call - search objects, pricing structures,
' issue types of the order and customer layers, the SSO login manager (users from the table SSOUsers,
' answered to a vendor of the table SSOVendors) and the mail manager (each message, its attachment files
' read into it, written as a file into the folder the appSetting "CALNENIX.MailFolder" names).
Imports System.Configuration
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.Validation
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core

    <Serializable()> Public Class SearchParameterList
        Inherits List(Of SearchProperty)
        Public Overloads Sub Add(ByVal propertyName As String, ByVal value As String)
            Add(New SearchProperty With {.PropertyName = propertyName, .Value = value, .UseInQuery = True})
        End Sub
    End Class

    <Serializable()> Public Class SearchProperty
        Public Property PropertyName As String
        Public Property Value As String
        Public Property UseInQuery As Boolean = True
        Public Property ShowInResults As Boolean = True
    End Class

    ''' <summary>The rows a search found: the target collection's items as a table.</summary>
    <Serializable()> Public Class SearchResults
        Private ReadOnly _search As SearchObject
        Public Sub New(ByVal search As SearchObject)
            _search = search
        End Sub
        Public ReadOnly Property Collection As IBusinessObjectCollection
            Get
                Return _search.Target
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return If(_search.Target Is Nothing, 0, _search.Target.Count)
            End Get
        End Property
        Public ReadOnly Property Table As DataTable
            Get
                Dim rows = If(_search.Target Is Nothing, New List(Of BusinessObject), _search.Target.Cast(Of Object)().OfType(Of BusinessObject)().Where(Function(b) b.Row IsNot Nothing).ToList())
                If rows.Count = 0 Then Return New DataTable("Results")
                Dim t As DataTable = rows(0).Row.Table.Clone()
                For Each b As BusinessObject In rows
                    t.ImportRow(b.Row)
                Next
                Return t
            End Get
        End Property
    End Class

    ''' <summary>A search over a collection: each query parameter (a "Class.Property" name is taken by its
    ''' property name) must equal its value.</summary>
    <Serializable()> Public Class SearchObject
        Public Sub New(ByVal orgId As String, ByVal orgUnitId As String)
            OrganizationId = orgId : OrganizationUnitId = orgUnitId
        End Sub
        Public Property OrganizationId As String
        Public Property OrganizationUnitId As String
        Public Property Target As IBusinessObjectCollection
        Public ReadOnly Property Parameters As New SearchParameterList
        Public ReadOnly Property Results As New SearchResults(Me)
        Public Sub ApplyTo(ByVal filter As Filter)
            filter.Reset()
            For Each p As SearchProperty In Parameters
                If p.UseInQuery Then filter.Add(p.PropertyName.Substring(p.PropertyName.LastIndexOf("."c) + 1), p.Value)
            Next
        End Sub
        Public Sub Search()
            If Target Is Nothing Then Return
            ApplyTo(Target.Filter)
            Target.Fill()
        End Sub
    End Class

End Namespace

Namespace CALNENIX.API.Core.CCProcessingInterface

    <Serializable()> Public Class CreditCard
        Inherits CALNENIX.API.Generated.CustomerInfo.CreditCard
    End Class

End Namespace

Namespace CALNENIX.API.Base.OrderInfo

    ''' <summary>Rate structures a customer may buy at: the rows of CustomerRateStructures for the ship or
    ''' bill customer (MasterCustomerId, SubCustomerId, RateStructure), then the unit's default.</summary>
    Public Class OrderDefaultStructure
        Public Function GetRateStructuresForCustomer(ByVal orgId As String, ByVal orgUnitId As String, ByVal masterCustomerId As String, ByVal subCustomerId As Integer,
                                                     ByVal billMasterCustomerId As String, ByVal billSubCustomerId As Integer, ByVal onDate As Date,
                                                     ByVal marketCode As String, ByVal productCode As String) As ArrayList
            Dim list As New ArrayList
            Dim t As DataTable = StandIn.Database.Data.Tables("CustomerRateStructures")
            If t IsNot Nothing Then
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim m As String = Convert.ToString(r("MasterCustomerId")), s As String = Convert.ToString(r("SubCustomerId"))
                    If (m = masterCustomerId AndAlso s = CStr(subCustomerId)) OrElse (m = billMasterCustomerId AndAlso s = CStr(billSubCustomerId)) Then
                        Dim rs As String = Convert.ToString(r("RateStructure"))
                        If Not list.Contains(rs) Then list.Add(rs)
                    End If
                Next
            End If
            Dim d As CachedApplicationData.RateStructureInfo = CachedApplicationData.ApplicationDataCache.DefaultRateStructure(orgId, orgUnitId)
            If d IsNot Nothing AndAlso Not list.Contains(d.RateStructure) Then list.Add(d.RateStructure)
            Return list
        End Function
    End Class

    ''' <summary>The bill-to customer of an order was changed; the caller answers it.</summary>
    <Serializable()> Public Class MasterBillCustomerChangeIssue
        Inherits Issue
        Public Sub New(ByVal order As API.OrderInfo.IOrderMaster)
            MyBase.New(GetKey(order), "The bill-to customer of order " & order.OrderNumber & " changed.", Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Question)
            CType(Me, IIssue).Responses.Add(New IssueResponse(Global.CALNENIX.API.Core.Validation.StandardResponseEnum.Yes))
            CType(Me, IIssue).Responses.Add(New IssueResponse(Global.CALNENIX.API.Core.Validation.StandardResponseEnum.No))
        End Sub
        Public ReadOnly Property Responded As Boolean
            Get
                Return CType(Me, IIssue).Responded
            End Get
        End Property
        Public Shared Function GetKey(ByVal order As API.OrderInfo.IOrderMaster) As String
            Return "MasterBillCustomerChange:" & order.OrderNumber
        End Function
    End Class

    ''' <summary>A warning shown on the web: added to the order's issues when the condition holds.</summary>
    <Serializable()> Public Class GenericWarningForWeb
        Inherits Issue
        Public Sub New(ByVal key As String, ByVal message As String)
            MyBase.New(key, message, Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Warning)
        End Sub
        Public Shared Sub Assert(ByVal condition As Boolean, ByVal order As API.OrderInfo.IOrderMaster, ByVal key As String, ByVal message As String, ByVal detail As String)
            If condition Then CType(order.ValidationIssues, ICollection(Of IIssue)).Add(New GenericWarningForWeb(key, If(String.IsNullOrEmpty(detail), message, message & " " & detail)))
        End Sub
    End Class

End Namespace

Namespace CALNENIX.API.Base.CustomerInfo

    <Serializable()> Public Class AddressValidationIssue
        Inherits Issue
        Public Sub New(ByVal key As String, ByVal message As String, ByVal severity As IssueSeverityEnum)
            MyBase.New(key, message, severity)
        End Sub
    End Class

    ''' <summary>Job titles on the customer's addresses were changed with the customer's.</summary>
    <Serializable()> Public Class UpdateJobTitleOnAddressesIssue
        Inherits Issue
        Public Sub New(ByVal key As String, ByVal message As String)
            MyBase.New(key, message, Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Question)
        End Sub
    End Class

    <Serializable()> Public Class DuplicateCustomerMatchesFoundIssue
        Inherits Issue
        ''' <summary>firstCustomer: the first match as "MasterCustomerId-SubCustomerId".</summary>
        Public Sub New(ByVal key As String, ByVal firstCustomer As String, ByVal duplicatesCount As Integer)
            MyBase.New(key, duplicatesCount & " matching customers found.", Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Question)
            Me.FirstCustomer = firstCustomer : Me.DuplicatesCount = duplicatesCount
        End Sub
        Public ReadOnly Property FirstCustomer As String
        Public ReadOnly Property DuplicatesCount As Integer
        Public Shared Function GetKey(ByVal customer As API.CustomerInfo.ICustomer) As String
            Return "DuplicateCustomerMatchesFound:" & Convert.ToString(CType(customer, IBusinessObject).Getter("MasterCustomerId")) & "-" & Convert.ToString(CType(customer, IBusinessObject).Getter("SubCustomerId"))
        End Function
    End Class

End Namespace

Namespace CALNENIX

    ''' <summary>Sign-in stand-in: the users are the rows of the table SSOUsers (UserName, Email, Password). As the
    ''' sign-in service, it answers only the vendor it was given when that vendor's name and password are those
    ''' of a row of the table SSOVendors (VendorUsername, VendorPassword); to any other it knows no user.</summary>
    Public Class SSOLoginManager
        Private ReadOnly _vendorUsername As String, _vendorPassword As String
        Public Sub New(ByVal userName As String, ByVal password As String, ByVal webServiceUrl As String, ByVal vendorIdentifier As String, ByVal encrypted As Boolean)
            _vendorUsername = userName : _vendorPassword = password
        End Sub
        Private Function VendorAllowed() As Boolean
            Dim t As DataTable = StandIn.Database.Data.Tables("SSOVendors")
            Return t IsNot Nothing AndAlso t.Rows.Cast(Of DataRow)().Any(Function(r) r.RowState <> DataRowState.Deleted AndAlso
                String.Equals(Convert.ToString(r("VendorUsername")), _vendorUsername, StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(Convert.ToString(r("VendorPassword")), _vendorPassword))
        End Function
        Private Function Find(ByVal column As String, ByVal value As String) As DataRow
            Dim t As DataTable = StandIn.Database.Data.Tables("SSOUsers")
            If t Is Nothing OrElse Not t.Columns.Contains(column) OrElse Not VendorAllowed() Then Return Nothing
            Return t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso String.Equals(Convert.ToString(r(column)), value, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function DoesUserExist(ByVal userName As String) As Boolean
            Return Find("UserName", userName) IsNot Nothing
        End Function
        Public Function DoesSSOEmailExist(ByVal email As String) As Boolean
            Return Find("Email", email) IsNot Nothing
        End Function
        ''' <summary>The SSO record of a customer: the SSOUsers row whose MasterCustomerId and SubCustomerId match.</summary>
        Public Function GetSSOCustomerRecordByVendorCustomerId(ByVal masterCustomerId As String, ByVal subCustomerId As Integer) As SSOCustomerResult
            Dim t As DataTable = StandIn.Database.Data.Tables("SSOUsers")
            Dim r As DataRow = Nothing
            If t IsNot Nothing AndAlso t.Columns.Contains("MasterCustomerId") AndAlso t.Columns.Contains("SubCustomerId") AndAlso VendorAllowed() Then
                r = t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(x) x.RowState <> DataRowState.Deleted AndAlso Convert.ToString(x("MasterCustomerId")) = masterCustomerId AndAlso Convert.ToString(x("SubCustomerId")) = CStr(subCustomerId))
            End If
            Return New SSOCustomerResult With {.UserExists = r IsNot Nothing, .UserName = If(r Is Nothing, Nothing, Convert.ToString(r("UserName"))), .Email = If(r Is Nothing OrElse Not t.Columns.Contains("Email"), Nothing, Convert.ToString(r("Email")))}
        End Function
        ''' <summary>Sends the user a reset mail; False when no user has this e-mail address.</summary>
        Public Function SSOResetPAssword(ByVal email As String) As Boolean
            If Find("Email", email) Is Nothing Then Return False
            Dim m As New EmailManager With {.To = email, .Subject = "Password reset", .Body = "A password reset was requested for " & email & "."}
            Return m.Send()
        End Function
    End Class

    Public Class SSOCustomerResult
        Public Property UserExists As Boolean
        Public Property UserName As String
        Public Property Email As String
    End Class

    ''' <summary>Mail stand-in: Send writes the message as a text file into the folder that the appSetting
    ''' "CALNENIX.MailFolder" names, each attachment file (Attachment: paths separated by ";") read into it.</summary>
    Public Class EmailManager
        Public Property [To] As String
        Public Property Cc As String
        Public Property Bcc As String
        Public Property ReplyTo As String
        Public Property FromName As String
        Public Property FromEmail As String
        Public Property Subject As String
        Public Property Body As String
        Public Property IsBodyHtml As Boolean
        Public Property Attachment As Object
        ''' <summary>Writes the message; a missing folder setting, an attachment file that cannot be read or a
        ''' write failure raises SendEMailFailureException.</summary>
        Public Function Send() As Boolean
            Dim folder As String = ConfigurationManager.AppSettings("CALNENIX.MailFolder")
            If String.IsNullOrEmpty(folder) Then Throw New Exceptions.EmailAndFax.SendEMailFailureException("The appSetting CALNENIX.MailFolder names no folder for mail.")
            Dim files As New List(Of KeyValuePair(Of String, Byte()))
            For Each path As String In Convert.ToString(Attachment).Split(";"c).Select(Function(p) p.Trim()).Where(Function(p) p <> "")
                files.Add(New KeyValuePair(Of String, Byte())(IO.Path.GetFileName(path), ReadAttachment(path)))
            Next
            Try
                Return Write(folder, files)
            Catch ex As IO.IOException
                Throw New Exceptions.EmailAndFax.SendEMailFailureException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>The file's bytes. As the platform's, a file that cannot be read leaves no buffer to attach.</summary>
        Private Shared Function ReadAttachment(ByVal path As String) As Byte()
            Try
                Return IO.File.ReadAllBytes(path)
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Throw New Exceptions.EmailAndFax.SendEMailFailureException("Buffer cannot be null", ex)
            End Try
        End Function

        Private Function Write(ByVal folder As String, ByVal files As List(Of KeyValuePair(Of String, Byte()))) As Boolean
            IO.Directory.CreateDirectory(folder)
            Dim text As New Text.StringBuilder
            text.AppendLine("From: " & FromName & " <" & FromEmail & ">")
            text.AppendLine("To: " & [To])
            If Not String.IsNullOrEmpty(Cc) Then text.AppendLine("Cc: " & Cc)
            If Not String.IsNullOrEmpty(Bcc) Then text.AppendLine("Bcc: " & Bcc)
            If Not String.IsNullOrEmpty(ReplyTo) Then text.AppendLine("Reply-To: " & ReplyTo)
            text.AppendLine("Subject: " & Subject)
            text.AppendLine("Content-Type: " & If(IsBodyHtml, "text/html", "text/plain"))
            For Each f As KeyValuePair(Of String, Byte()) In files
                text.AppendLine("X-Attachment: " & f.Key & " (" & f.Value.Length & " bytes)")
            Next
            text.AppendLine()
            text.Append(Body)
            For Each f As KeyValuePair(Of String, Byte()) In files
                text.AppendLine().AppendLine().AppendLine("--- " & f.Key & " (base64)").Append(Convert.ToBase64String(f.Value, Base64FormattingOptions.InsertLineBreaks))
            Next
            IO.File.WriteAllText(IO.Path.Combine(folder, Date.Now.ToString("yyyyMMddHHmmssfff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".eml"), text.ToString())
            Return True
        End Function
    End Class

End Namespace

Namespace CALNENIX.Exceptions.EmailAndFax

    <Serializable()> Public Class SendEMailFailureException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
