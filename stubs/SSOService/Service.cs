// Stand-in for the sign-in (SSO) web service that the data services reach through their SOAP client
// (contract namespace http://TIMSSSSO/webservice). A WCF service with basicHttpBinding, opened on the
// address the settings name when that address is on this machine, answering the operations the data
// services call from the stand-in database: the users are the rows of table SSOUsers (UserName, Email,
// Password, MasterCustomerId, SubCustomerId, Token, DisableAccountFlag), the callers allowed in those of
// table SSOVendors (VendorUsername, VendorPassword). A customer's identifier is "MasterCustomerId|SubCustomerId".
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using CALNENIX.StandIn;

namespace SSOService
{
    [ServiceContract(Namespace = Service.Namespace)]
    public interface ISoap
    {
        [OperationContract(Action = "*", ReplyAction = "*")]
        Message Process(Message request);
    }

    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, AddressFilterMode = AddressFilterMode.Any)]
    public class Service : ISoap
    {
        public const string Namespace = "http://TIMSSSSO/webservice";
        static readonly XNamespace X = Namespace;
        static readonly Dictionary<string, ServiceHost> Hosts = new Dictionary<string, ServiceHost>();

        /// <summary>Opens the service on the address, once, when the address is on this machine.</summary>
        public static void StartFor(string address)
        {
            Uri uri;
            if (!Uri.TryCreate(address, UriKind.Absolute, out uri) || !uri.IsLoopback) return;
            lock (Hosts)
            {
                if (Hosts.ContainsKey(uri.AbsoluteUri)) return;
                var host = new ServiceHost(new Service(), uri);
                host.AddServiceEndpoint(typeof(ISoap), new BasicHttpBinding(), "");
                host.Open();
                Hosts[uri.AbsoluteUri] = host;
            }
        }

        public Message Process(Message request)
        {
            var call = (XElement)XNode.ReadFrom(request.GetReaderAtBodyContents());
            string op = call.Name.LocalName;
            Func<string, string> arg = name => (string)call.Element(X + name);
            object result = Vendor(arg("vendorUsername"), arg("vendorPassword")) == null
                ? (op == "SSOCustomerPasswordIsStrong" ? (object)"The vendor credentials are not valid." : Errors("The vendor credentials are not valid."))
                : Answer(op, arg);
            var response = new XElement(X + (op + "Response"), new XElement(X + (op + "Result"), result));
            return Message.CreateMessage(request.Version, request.Headers.Action + "Response", response.CreateReader());
        }

        static object Answer(string op, Func<string, string> arg)
        {
            DataRow user;
            switch (op)
            {
                case "SSOCustomerAuthenticate":
                    return SignIn(arg("userName"), arg("password")) == null ? Errors("The user name or password is not valid.") : Element("Result", true);
                case "CustomerAuthenticateAndGetCustomerInfo":
                    user = SignIn(arg("customerUserName"), arg("customerPassword"));
                    return user == null ? Errors("The user name or password is not valid.") : new[] { Element("Result", true), Element("CustomerId", Id(user)) };
                case "CALNENIXCustomerIdentifierGet":
                    user = User("Token", arg("customerToken"));
                    return user == null ? Errors("The customer token is not valid.") : Element("CustomerIdentifier", Id(user));
                case "SSOCustomerGet":
                    return Customer(Users().FirstOrDefault(r => Id(r) == arg("CALNENIXCustomerId")), "No user has this customer identifier.");
                case "SSOCustomerGetByCustomerToken":
                    return Customer(User("Token", arg("customerToken")), "The customer token is not valid.");
                case "SSOCustomerUpdateUserName":
                    return Update(User("Email", arg("CustomerEmailAddress")), "UserName", arg("newUserName"));
                case "SSOCustomerUpdateEmailByUserName":
                    return Update(User("UserName", arg("UserName")), "Email", arg("newEmailAddress"));
                case "SSOCustomerUpdatePasswordByUserName":
                    string weak = Weakness(arg("newPassword"));
                    return weak.Length > 0 ? Errors(weak) : Update(User("UserName", arg("UserName")), "Password", arg("newPassword"));
                case "SSOCustomerPasswordIsStrong":
                    return Weakness(arg("Password"));
                default:
                    throw new FaultException("The sign-in stand-in does not answer " + op + ".");
            }
        }

        static IEnumerable<DataRow> Rows(string table)
        {
            DataTable t = Database.Data.Tables[table];
            return t == null ? Enumerable.Empty<DataRow>() : t.Rows.Cast<DataRow>().Where(r => r.RowState != DataRowState.Deleted);
        }

        static IEnumerable<DataRow> Users() { return Rows("SSOUsers"); }

        static DataRow Vendor(string name, string password)
        {
            return Rows("SSOVendors").FirstOrDefault(r => string.Equals((string)r["VendorUsername"], name, StringComparison.OrdinalIgnoreCase) && (string)r["VendorPassword"] == password);
        }

        static DataRow User(string column, string value)
        {
            return Users().FirstOrDefault(r => !string.IsNullOrEmpty(value) && string.Equals(r[column] as string, value, StringComparison.OrdinalIgnoreCase));
        }

        /// <summary>The user with this name and password whose account is not disabled.</summary>
        static DataRow SignIn(string userName, string password)
        {
            DataRow user = User("UserName", userName);
            return user != null && user["Password"] as string == password && !Disabled(user) ? user : null;
        }

        static bool Disabled(DataRow user) { return user["DisableAccountFlag"] is bool && (bool)user["DisableAccountFlag"]; }

        static string Id(DataRow user) { return user["MasterCustomerId"] + "|" + user["SubCustomerId"]; }

        /// <summary>Empty when the password is strong: 8 characters or more, with a letter and a digit.</summary>
        static string Weakness(string password)
        {
            password = password ?? "";
            return password.Length >= 8 && Regex.IsMatch(password, "[A-Za-z]") && Regex.IsMatch(password, "[0-9]") ? ""
                : "The password must be at least 8 characters long and hold a letter and a digit.";
        }

        static object Customer(DataRow user, string missing)
        {
            if (user == null) return new[] { Element("UserExists", false), Errors(missing) };
            return new[] { Element("UserExists", true), Element("UserName", user["UserName"]), Element("Email", user["Email"]), Element("DisableAccountFlag", Disabled(user)) };
        }

        /// <summary>Sets a user's column; a user name or e-mail address that another user holds is refused.</summary>
        static object Update(DataRow user, string column, string value)
        {
            if (user == null) return Errors("No such user.");
            if (column != "Password" && Users().Any(r => r != user && string.Equals(r[column] as string, value, StringComparison.OrdinalIgnoreCase)))
                return Errors("Another user has this " + (column == "Email" ? "e-mail address." : "user name."));
            user[column] = value;
            Database.Save();
            return Element("Result", true);
        }

        static XElement Element(string name, object value)
        {
            return new XElement(X + name, value is bool ? ((bool)value ? "true" : "false") : value);
        }

        static XElement Errors(string message)
        {
            return new XElement(X + "Errors", new XElement(X + "string", message));
        }
    }
}
