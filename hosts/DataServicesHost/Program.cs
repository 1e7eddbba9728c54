// Start of the data services: does the part of the data-service host that runs one operation.
//   DataServicesHost.exe [db=FILE] <Operation> <input.xml> [<Operation> <input.xml> ...]
//                                     runs each operation on its input entity (DataContract XML), in one session
//   DataServicesHost.exe GenerateICSFile <icsid>     prints the calendar text of one invitation
//   DataServicesHost.exe Upload <workflowId> <workflowName> <shoppingCartItemId> <dataFile>
// Settings (database file, organisation, paths) come from App.config; when the database's SSO web service
// URL is on this machine, the sign-in stand-in (stubs/SSOService) is opened there.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Xml;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Serialization;
using Milerel.Persistence;

namespace DataServicesHost
{
    /// <summary>The session state the operations keep between calls: held in memory for one run.</summary>
    public class MemoryStateProvider : IBocStateProvider
    {
        readonly Dictionary<string, object> _items = new Dictionary<string, object>();
        public object Get(string key) { object v; return _items.TryGetValue(key, out v) ? v : null; }
        public void Set(string key, object value) { _items[key] = value; }
        public void Save() { }
    }

    public static class Program
    {
        /// <summary>Where operations are looked for, the most specific layer first.</summary>
        static readonly string[] Layers =
        {
            "Milerel.DataServices.Business.OBNORA.ServiceOperations, Milerel.DataServices.Business.OBNORA",
            "Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations, Milerel.DataServices.Business",
            "Milerel.DataServices.Business.Base.ServiceOperations, Milerel.DataServices.Business.Base",
        };

        static readonly string[] Models = { "Milerel.DataServices.EF.Model.OBNORA", "Milerel.DataServices.EF.Model.Base" };

        static Program()
        {
            string file = CALNENIX.StandIn.Database.File;
            if (!string.IsNullOrEmpty(file) && !Path.IsPathRooted(file))
                CALNENIX.StandIn.Database.File = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file);
        }

        public static Type FindOperation(string name)
        {
            foreach (string layer in Layers)
            {
                string[] parts = layer.Split(',');
                Type t = Assembly.Load(parts[1].Trim()).GetType(parts[0] + "." + name);
                if (t != null) return t;
            }
            throw new ArgumentException("No operation named " + name);
        }

        /// <summary>Reads an entity from DataContract XML: the root element names its class.</summary>
        public static BusinessEntity ReadEntity(string xml)
        {
            var doc = new XmlDocument();
            doc.LoadXml(xml);
            string ns = doc.DocumentElement.NamespaceURI;
            string typeName = ns.Substring(ns.LastIndexOf('/') + 1) + "." + doc.DocumentElement.LocalName;
            Type type = Models.Select(m => Assembly.Load(m).GetType(typeName)).FirstOrDefault(t => t != null);
            if (type == null) throw new ArgumentException("No entity class " + typeName);
            MethodInfo read = typeof(SerializationExtensions).GetMethod("ToBusinessEntity").MakeGenericMethod(type);
            return (BusinessEntity)read.Invoke(null, new object[] { xml, SourceFormatEnum.XML });
        }

        /// <summary>The session of this run: an order kept under a session key by one operation is there for the next.</summary>
        static readonly MemoryStateProvider Session = new MemoryStateProvider();

        public static BusinessEntity Run(string operation, BusinessEntity input)
        {
            // the operations run inside a web request of the data-service host (its cache, its request)
            if (System.Web.HttpContext.Current == null)
            {
                AppDomain.CurrentDomain.SetData(".appPath", AppDomain.CurrentDomain.BaseDirectory);
                AppDomain.CurrentDomain.SetData(".appVPath", "/");
                // the web runtime puts in its own configuration system (Mono): the settings stay the program's
                FieldInfo configSystem = typeof(System.Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic | BindingFlags.Static);
                object settings = configSystem?.GetValue(null);
                System.Web.HttpContext.Current = new System.Web.HttpContext(new System.Web.HttpRequest("", "http://127.0.0.1/", ""), new System.Web.HttpResponse(TextWriter.Null));
                configSystem?.SetValue(null, settings);
            }
            var manager = (IServiceOperationManager)Activator.CreateInstance(FindOperation(operation), true);
            SSOService.Service.StartFor(CALNENIX.Global.InterfaceParameters.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL"));
            return manager.DoProcess(Session, input);
        }

        public static string Run(string operation, string inputXml)
        {
            return Run(operation, ReadEntity(inputXml)).ToSerializedXml();
        }

        static object Direct(string className, string method, params object[] args)
        {
            object target = Activator.CreateInstance(FindOperation(className), true);
            return target.GetType().GetMethod(method).Invoke(target, args);
        }

        public static int Main(string[] args)
        {
            try
            {
                if (args.Length > 0 && args[0].StartsWith("db="))
                {
                    CALNENIX.StandIn.Database.File = Path.GetFullPath(args[0].Substring(3));
                    args = args.Skip(1).ToArray();
                }
                if (args.Length == 2 && args[0] == "GenerateICSFile")
                    Console.WriteLine(Direct("DownloadICSFile", "GenerateICSFile", args[1]));
                else if (args.Length == 5 && args[0] == "Upload")
                    Direct("AddUpdateCartWorkflowData", "Upload", args[1], args[2], long.Parse(args[3]), File.ReadAllBytes(args[4]));
                else if (args.Length >= 2 && args.Length % 2 == 0)
                    for (int i = 0; i < args.Length; i += 2)
                        Console.WriteLine(Run(args[i], File.ReadAllText(args[i + 1])));
                else
                {
                    Console.Error.WriteLine("usage: DataServicesHost.exe [db=FILE] <Operation> <input.xml> [<Operation> <input.xml> ...] | GenerateICSFile <icsid> | Upload <workflowId> <workflowName> <shoppingCartItemId> <dataFile>");
                    return 2;
                }
                return 0;
            }
            catch (Exception ex)
            {
                while (ex is TargetInvocationException && ex.InnerException != null) ex = ex.InnerException;
                Console.Error.WriteLine(ex.GetType().Name + ": " + ex.Message);
                return 1;
            }
        }
    }
}
